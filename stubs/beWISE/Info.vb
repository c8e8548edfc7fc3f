' Stand-in for the beWISE runtime host (see README): the product the programs check and show.
' It is a full edition, product id 3.
Public Class Info

    Public ReadOnly Property beWISE_ProductId As Integer = 3
    Public ReadOnly Property beWISE_ProductName As String = "Host Stand-in"
    Public ReadOnly Property beWISE_Version As String = "1.0"

End Class
