' Tests for the EasyLogger form. Its ten slots show and refresh their variables, and the log is a
' CSV file opened through the file dialog. Opening appends a header, and logging writes rows only
' between start and stop. In time mode a row is written on each timer tick; in event mode a row is
' written on each write to the trigger variable. The logger holds the file open and locked, so the
' tests read it through an external cat process, and Regex patterns check each row after its time
' stamp.
Imports System.Text.RegularExpressions

Public Class EasyLoggerTests

    ''' <summary>
    ''' Matches a year-first stamp with dots, a time in hours, minutes and seconds, then 1 to 3
    ''' digits of milliseconds, with each field followed by a comma.
    ''' </summary>
    Private Const Stamp As String = "\d{4}\.\d\d\.\d\d \d\d:\d\d:\d\d,\d{1,3},"

    Private Shared Function NewLog() As String
        ' Each test gets its own log file in the temp folder, so runs never read each other's
        ' rows.
        Return Path.Combine(Path.GetTempPath(), "log-" & Guid.NewGuid().ToString("N") & ".csv")
    End Function

    ''' <summary>
    ''' Picks the slots' names, then opens the log file through the file dialog.
    ''' </summary>
    Private Shared Sub OpenLog(ByVal f As EasyLogger.EasyLogger, ByVal log As String, ByVal ParamArray slots As String())
        For i As Integer = 0 To slots.Length - 1
            ' Slot 1 is cb_V(1), because element 0 of the array stays empty.
            f.cb_V(i + 1).Text = slots(i)
        Next
        ' The answer is set before the click that opens the dialog.
        AnswerFileDialog(log)
        Click(f, "btNew")
    End Sub

    ''' <summary>
    ''' The pattern of a row: time stamp, milliseconds, method, then a field and a comma for each
    ''' of the ten slots.
    ''' </summary>
    Private Shared Function Row(ByVal method As String, ByVal ParamArray slots As String()) As String
        ' Row("", "Temp", "", "Count") requires the stamp, an empty method, then "Temp,,Count,"
        ' and seven more commas. There are always ten slot fields, and the pattern is anchored at
        ' both ends.
        Return "^" & Stamp & Regex.Escape(method) & "," & String.Concat(Enumerable.Range(0, 10).Select(Function(i) If(i < slots.Length, Regex.Escape(slots(i)), "") & ",")) & "$"
    End Function

    ''' <summary>
    ''' The log's lines, read by another program, as the logger holds the file open and locked.
    ''' </summary>
    Private Shared Function Lines(ByVal log As String) As String()
        ' UseShellExecute must be False to redirect output. Splitting on both line-break
        ' characters, with empty entries removed, reads LF and CRLF files alike.
        Using cat As Process = Process.Start(New ProcessStartInfo("cat", log) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return cat.StandardOutput.ReadToEnd().Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    <Fact>
    Public Sub StartListsEveryVariableInTimeMode()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            Assert.Equal("beWISE Host Stand-in 1.0 - EasyLogger", f.Text)
            Assert.Equal(10, f.cb_VmaxIndex)
            For i As Integer = 1 To 10
                Assert.Equal({"Count", "Temp"}, f.cb_V(i).Items.Cast(Of String))
            Next
            Assert.Equal({"Count", "Temp"}, Part(Of ComboBox)(f, "cbEvent").Items.Cast(Of String))
            ' Time mode is the default, so the trigger list is disabled.
            Assert.True(Part(Of RadioButton)(f, "rbTimer").Checked)
            Assert.False(Part(Of ComboBox)(f, "cbEvent").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SlotsShowAndRefreshTheirVariables()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            f.cb_V(3).Text = "Temp"
            Assert.Equal({"DOUBLE", "21.5"}, {f.cb_ty(3).Text, f.cb_val(3).Text})
            ' The blink bit must flip when a refresh brings the new value.
            Dim blink As Boolean = f.showBlinkBit
            Variable("Temp").varValue = 22.75
            Assert.True(WaitFor(Function() f.cb_val(3).Text = "22.75"))
            Assert.NotEqual(blink, f.showBlinkBit)
            Assert.NotNull(Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel5").Image)

            ' Level is created after the lists were filled, so only opening the drop-down brings
            ' it in.
            Variable("Temp").Create("Level", beWISE.beWISE_Constants.enum_TYPES.PIW_INTEGER_VAR, 1)
            Raise(f.cb_V(4), "OnDropDown", EventArgs.Empty)
            Assert.Equal({"Count", "Level", "Temp"}, f.cb_V(4).Items.Cast(Of String))
            Dim status As ToolStripStatusLabel = Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel4")
            ' Right after the drop-down the status shows the number available. A later periodic
            ' refresh replaces it with the count against the maximum.
            Assert.Equal("Available are: 3 variables", status.Text)
            Assert.True(WaitFor(Function() status.Text = "Variables: 3 / 256"))
        End Using
    End Sub

    <Fact>
    Public Sub OpenAppendsToTheFileAndCloseClosesIt()
        UseStore("Temp DOUBLE 21.5")
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            Dim log As String = NewLog()
            File.WriteAllText(log, "earlier line" & vbLf)
            OpenLog(f, log)
            Assert.Equal(log, Part(Of Label)(f, "lbLogFileName").Text)
            ' Opening keeps the earlier content and appends the header line.
            Assert.Equal({"earlier line", "Date / Time Stamp,Milliseconds,Logging Method"}, Lines(log))
            Click(f, "btStart")
            Click(f, "btStop")
            Click(f, "btClose")
            Assert.Equal(".", Part(Of Label)(f, "lbLogFileName").Text)
            Assert.True(Part(Of Button)(f, "btNew").Enabled)
            Assert.False(Part(Of Button)(f, "btStart").Enabled)
            ' The open with FileShare.None throws unless close released the file.
            Using closed As New FileStream(log, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TimeBasedLoggingWritesARowEachTick()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            Dim log As String = NewLog()
            OpenLog(f, log, "Temp", "", "Count")
            Click(f, "btStart")
            ' Four lines are the header, the slot names and at least two ticks.
            Assert.True(WaitFor(Function() Lines(log).Length >= 4))
            Click(f, "btStop")
            Dim rows As String() = Lines(log)
            ' The names row has an empty method; the data rows name the interval. The empty slot 2
            ' stays an empty field.
            Assert.Matches(Row("", "Temp", "", "Count"), rows(1))
            Assert.All(rows.Skip(2), Sub(r) Assert.Matches(Row("Interval @ 500 msec", "21.5", "", "42"), r))

            Dim slider As TrackBar = Part(Of TrackBar)(f, "tbSlider")
            ' Step 3 gives 3 × 500 = 1500 ms.
            slider.Value = 3
            Raise(slider, "OnScroll", EventArgs.Empty)
            Assert.Equal(1500, Part(Of Timer)(f, "Timer1").Interval)
            Assert.Equal("1.5 sec", Part(Of Label)(f, "lbFrequ").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LogHasRowsOnlyBetweenStartAndStop()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            Dim log As String = NewLog()
            OpenLog(f, log, "Temp")
            ' This waits 1.2 s only to show that no rows appear before start.
            WaitFor(Function() False, 1.2)
            Assert.Single(Lines(log))
            Click(f, "btStart")
            f.cb_V(2).Text = "Count"
            Click(f, "btStop")
            WaitFor(Function() False, 1.2)
            Dim rows As String() = Lines(log)
            ' Stop comes before the first 500 ms tick, so there are no data rows. Changing a slot
            ' while logging wrote a second names row.
            Assert.Equal(3, rows.Length)
            Assert.Matches(Row("", "Temp"), rows(1))
            Assert.Matches(Row("", "Temp", "Count"), rows(2))
        End Using
    End Sub

    <Fact>
    Public Sub EventBasedLoggingWritesARowForEachWriteOfTheTrigger()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            Dim log As String = NewLog()
            OpenLog(f, log, "Temp", "Count")
            Part(Of RadioButton)(f, "rbEvent").Checked = True
            ' Event mode stops the timer, so only writes to the trigger add rows.
            Assert.False(Part(Of Timer)(f, "Timer1").Enabled)
            Part(Of ComboBox)(f, "cbEvent").Text = "Count"
            Assert.Equal({"INTEGER", "42"}, {Part(Of Label)(f, "TriggerType").Text, Part(Of Label)(f, "TriggerVal").Text})
            Click(f, "btStart")
            Variable("Count").varValue = 43
            Assert.True(WaitFor(Function() Lines(log).Length = 3))
            Assert.Equal("43", Part(Of Label)(f, "TriggerVal").Text)
            ' Writing the same 43 again still adds a row, because the watcher compares handle and
            ' write count, not the value.
            Variable("Count").varValue = 43
            Assert.True(WaitFor(Function() Lines(log).Length = 4))
            Click(f, "btStop")
            Dim rows As String() = Lines(log)
            ' In event mode the names row carries the trigger's name as its method, and the data
            ' rows carry its value.
            Assert.Matches(Row("Count", "Temp", "Count"), rows(1))
            Assert.Matches(Row("43", "21.5", "43"), rows(2))
            Assert.Matches(Row("43", "21.5", "43"), rows(3))
        End Using
    End Sub

    <Fact>
    Public Sub LinkOpensTheSite()
        UseStore()
        Using f As EasyLogger.EasyLogger = Show(Of EasyLogger.EasyLogger)()
            ' Clicked reports what the second status label's click opens.
            Assert.Equal("http://www.landevex.example", Clicked(Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel2")))
        End Using
    End Sub

End Class
