' Stand-in for the beWISE runtime host (see README): the variable types the programs name.
Public Class beWISE_Constants

    Public Enum enum_TYPES
        PIW_INTEGER_VAR = 0
        PIW_DOUBLE_VAR = 2
        PIW_STRING_VAR = 4
    End Enum

End Class
