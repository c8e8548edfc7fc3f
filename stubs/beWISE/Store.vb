' Stand-in for the beWISE runtime host (see README): the variables, kept in one plain text file
' that every running program shares (BEWISE_STORE, else beWISE-store.txt in the temp folder).
' Line 1 holds the next handle; every other line is one variable, its fields separated by tabs:
' handle, name, type (INTEGER, DOUBLE or STRING), writes, value, description, refresh rate,
' resolution, min, max. In the texts \, tab and line break are written \\, \t and \n.
Friend Class Variable
    Public Handle As Integer
    Public Name As String
    Public Type As beWISE_Constants.enum_TYPES
    Public Writes As Integer
    Public Value As String
    Public Description As String = ""
    Public RefreshRate As Integer
    Public Resolution As Integer
    Public MinValue As Double
    Public MaxValue As Double
End Class

Friend Class Store

    Public Const Maximum As Integer = 256
    Private Shared ReadOnly TypeNames As String() = {"INTEGER", "", "DOUBLE", "", "STRING"}

    Public NextHandle As Integer = 1
    Public Variables As New List(Of Variable)

    Public Shared Function DefaultPath() As String
        Dim p As String = Environment.GetEnvironmentVariable("BEWISE_STORE")
        If String.IsNullOrEmpty(p) Then p = Path.Combine(Path.GetTempPath(), "beWISE-store.txt")
        Return p
    End Function

    Public Shared Function Load(ByVal file As String) As Store
        Dim s As New Store
        If Not IO.File.Exists(file) Then Return s
        Dim lines As String() = IO.File.ReadAllLines(file)
        If lines.Length > 0 Then s.NextHandle = Integer.Parse(lines(0), CultureInfo.InvariantCulture)
        For Each line As String In lines.Skip(1)
            If line.Trim() = "" Then Continue For
            Dim f As String() = line.Split(ControlChars.Tab)
            s.Variables.Add(New Variable With {
                .Handle = Integer.Parse(f(0), CultureInfo.InvariantCulture),
                .Name = Unescape(f(1)),
                .Type = CType(Array.IndexOf(TypeNames, f(2)), beWISE_Constants.enum_TYPES),
                .Writes = Integer.Parse(f(3), CultureInfo.InvariantCulture),
                .Value = Unescape(f(4)),
                .Description = Unescape(f(5)),
                .RefreshRate = Integer.Parse(f(6), CultureInfo.InvariantCulture),
                .Resolution = Integer.Parse(f(7), CultureInfo.InvariantCulture),
                .MinValue = Double.Parse(f(8), CultureInfo.InvariantCulture),
                .MaxValue = Double.Parse(f(9), CultureInfo.InvariantCulture)})
        Next
        Return s
    End Function

    ''' <summary>
    ''' Runs action on the store as it is now and writes the store back when action returns True.
    ''' A lock file keeps two programs from changing the store at once, and the new text replaces
    ''' the old file in one rename, so a reader never sees half of it.
    ''' </summary>
    Public Shared Function Change(ByVal file As String, ByVal action As Func(Of Store, Boolean)) As Boolean
        Dim lockFile As String = file & ".lock"
        Dim lock As FileStream = Nothing
        Do
            Try
                lock = New FileStream(lockFile, FileMode.CreateNew)
            Catch ex As IOException
                ' A lock left behind by a program that died is taken over after two seconds.
                If IO.File.Exists(lockFile) AndAlso IO.File.GetLastWriteTimeUtc(lockFile) < DateTime.UtcNow.AddSeconds(-2) Then IO.File.Delete(lockFile)
                Thread.Sleep(5)
            End Try
        Loop While lock Is Nothing
        Try
            Dim s As Store = Load(file)
            If Not action(s) Then Return False
            Dim lines As New List(Of String) From {CStr(s.NextHandle)}
            For Each v As Variable In s.Variables
                lines.Add(String.Join(ControlChars.Tab, CStr(v.Handle), Escape(v.Name), TypeNames(v.Type), CStr(v.Writes),
                    Escape(v.Value), Escape(v.Description), CStr(v.RefreshRate), CStr(v.Resolution),
                    v.MinValue.ToString("R", CultureInfo.InvariantCulture), v.MaxValue.ToString("R", CultureInfo.InvariantCulture)))
            Next
            IO.File.WriteAllLines(file & ".tmp", lines)
            If IO.File.Exists(file) Then IO.File.Replace(file & ".tmp", file, Nothing) Else IO.File.Move(file & ".tmp", file)
            Return True
        Finally
            lock.Dispose()
            IO.File.Delete(lockFile)
        End Try
    End Function

    ''' <summary>
    ''' The stored text of value for a variable of the given type; throws where it doesn't convert.
    ''' </summary>
    Public Shared Function ToStored(ByVal value As Object, ByVal type As beWISE_Constants.enum_TYPES) As String
        Select Case type
            Case beWISE_Constants.enum_TYPES.PIW_INTEGER_VAR
                Return System.Convert.ToInt32(value, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
            Case beWISE_Constants.enum_TYPES.PIW_DOUBLE_VAR
                Return System.Convert.ToDouble(value, CultureInfo.InvariantCulture).ToString("R", CultureInfo.InvariantCulture)
            Case Else
                Return System.Convert.ToString(value, CultureInfo.InvariantCulture)
        End Select
    End Function

    Private Shared Function Escape(ByVal text As String) As String
        Return text.Replace("\", "\\").Replace(ControlChars.Tab, "\t").Replace(ControlChars.Cr, "\r").Replace(ControlChars.Lf, "\n")
    End Function

    Private Shared Function Unescape(ByVal text As String) As String
        Dim result As New Text.StringBuilder
        Dim i As Integer = 0
        While i < text.Length
            If text(i) = "\"c AndAlso i + 1 < text.Length Then
                i += 1
                result.Append(If(text(i) = "t"c, ControlChars.Tab, If(text(i) = "n"c, ControlChars.Lf, If(text(i) = "r"c, ControlChars.Cr, text(i)))))
            Else
                result.Append(text(i))
            End If
            i += 1
        End While
        Return result.ToString()
    End Function

End Class
