' Stand-in for the beWISE runtime host (see README): the factory for listing objects.
Public Class Functions

    Public Function New_obj_LIST(Optional ByVal filter As String = "") As obj_LIST
        Return New obj_LIST(filter)
    End Function

End Class
