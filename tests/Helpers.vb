Imports System.Reflection

' The tests share the process's BEWISE_STORE and PATH, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a store file of their own for each test, the forms' designer members,
''' a stand-in for another program that writes a variable, and a wait that keeps the window's
''' messages flowing.
''' </summary>
Module Helpers

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' Points BEWISE_STORE at a new store file holding the variables given as "name type value".
    ''' </summary>
    Public Sub UseStore(ParamArray variables As String())
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "bewise-test-" & Guid.NewGuid().ToString("N") & ".txt")
        Dim lines As New List(Of String) From {CStr(variables.Length + 1)}
        For i As Integer = 0 To variables.Length - 1
            Dim f As String() = variables(i).Split(" "c)
            lines.Add(String.Join(vbTab, CStr(i + 1), f(0), f(1), "0", f(2), "", "0", "0", "0", "0"))
        Next
        File.WriteAllLines(path, lines)
        Environment.SetEnvironmentVariable("BEWISE_STORE", path)
    End Sub

    ''' <summary>
    ''' The variable as the host holds it now, through a listing object of its own, as another
    ''' program would see it; Nothing when there is no such variable.
    ''' </summary>
    Public Function Variable(ByVal name As String) As beWISE.obj_LIST
        Dim list As beWISE.obj_LIST = New beWISE.Functions().New_obj_LIST(name)
        If list.FindFirst() AndAlso list.varName = name Then Return list
        Return Nothing
    End Function

    ''' <summary>
    ''' A member that the designer made Friend, such as a control, timer or error provider.
    ''' </summary>
    Public Function Part(Of T)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.GetType().GetProperty(name, Members).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as the window would.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, Members, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Handles the window's messages, timers and posted events until done is true; False when
    ''' it stays false for the given seconds.
    ''' </summary>
    Public Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If done() Then Return True
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
        Return False
    End Function

    ''' <summary>
    ''' Runs action under de-DE, a culture whose decimal separator is a comma.
    ''' </summary>
    Public Sub InGerman(ByVal action As Action)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            action()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Public Sub Click(ByVal form As Form, ByVal button As String)
        Part(Of Button)(form, button).PerformClick()
    End Sub

    ''' <summary>
    ''' Shows a new form of a full edition: the stand-in answers with the base edition, which
    ''' the edition check in Load refuses, so the form's own Info is set to product id 3 first.
    ''' </summary>
    Public Function Show(Of T As {Form, New})() As T
        Dim form As New T
        Dim info As Object = form.GetType().GetField("beWiseInfo", Members).GetValue(form)
        info.GetType().GetField("_beWISE_ProductId", Members).SetValue(info, 3)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Puts a browser on PATH that records the address it is started with, in the file returned.
    ''' </summary>
    Public Function RecordBrowser() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "browser-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim browser As String = IO.Path.Combine(folder, "IEXPLORE.EXE")
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & folder & "/address""" & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return IO.Path.Combine(folder, "address")
    End Function

    Public Function Clicked(ByVal link As ToolStripItem) As String
        Dim address As String = RecordBrowser()
        link.PerformClick()
        Assert.True(WaitFor(Function() File.Exists(address) AndAlso File.ReadAllText(address) <> ""))
        Return File.ReadAllText(address).Trim()
    End Function

    ''' <summary>
    ''' Answers the next file dialog as a user would: types the name beside "File name:" and
    ''' presses Open.
    ''' </summary>
    Public Sub AnswerFileDialog(ByVal fileName As String)
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Controls.OfType(Of Label).Any(Function(l) l.Text = "File name:"))
                If dialog Is Nothing Then Return
                watch.Dispose()
                Dim label As Label = dialog.Controls.OfType(Of Label).First(Function(l) l.Text = "File name:")
                dialog.Controls.OfType(Of ComboBox).First(Function(c) c.Top = label.Top).Text = fileName
                dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
            End Sub
        watch.Start()
    End Sub

End Module
