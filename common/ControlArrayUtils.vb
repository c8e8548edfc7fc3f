''' <summary>
''' Control arrays for forms laid out in the designer: element n is the control named prefix, n,
''' suffix, found anywhere on the form, inside group boxes too; element 0 stays empty.
''' </summary>
Module ControlArrayUtils

    ''' <summary>
    ''' An array typed like the controls found, so that it can be assigned to ComboBox(), Label()
    ''' or TextBox().
    ''' </summary>
    Public Function getControlArray(ByVal frm As Form, ByVal prefix As String, ByVal suffix As String) As Array
        Dim found As Dictionary(Of Integer, Control) = FindNumbered(frm, prefix, suffix)
        If found.Count = 0 Then Return New Control() {}
        Dim result As Array = Array.CreateInstance(found.Values.First.GetType, found.Keys.Max + 1)
        For Each pair As KeyValuePair(Of Integer, Control) In found
            result.SetValue(pair.Value, pair.Key)
        Next
        Return result
    End Function

    Public Function getControlArrayMaxIndex(ByVal frm As Form, ByVal prefix As String, ByVal suffix As String) As Short
        Dim found As Dictionary(Of Integer, Control) = FindNumbered(frm, prefix, suffix)
        Return If(found.Count = 0, 0S, CShort(found.Keys.Max))
    End Function

    Private Function FindNumbered(ByVal parent As Control, ByVal prefix As String, ByVal suffix As String) As Dictionary(Of Integer, Control)
        Dim found As New Dictionary(Of Integer, Control)
        For Each c As Control In parent.Controls
            Dim name As String = c.Name
            If name.Length > prefix.Length + suffix.Length AndAlso name.StartsWith(prefix, StringComparison.Ordinal) AndAlso name.EndsWith(suffix, StringComparison.Ordinal) Then
                Dim number As String = name.Substring(prefix.Length, name.Length - prefix.Length - suffix.Length)
                If number.All(AddressOf Char.IsDigit) Then found(CInt(number)) = c
            End If
            For Each pair As KeyValuePair(Of Integer, Control) In FindNumbered(c, prefix, suffix)
                found(pair.Key) = pair.Value
            Next
        Next
        Return found
    End Function

End Module
