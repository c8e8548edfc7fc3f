' Stand-in for the beWISE runtime host (see README): the product the programs check and show.
' It always answers with the base edition, product id 1, which the programs' edition checks refuse.
Public Class Info

    Public ReadOnly Property beWISE_ProductId As Integer = 1
    Public ReadOnly Property beWISE_ProductName As String = "Host Stand-in"
    Public ReadOnly Property beWISE_Version As String = "1.0"

End Class
