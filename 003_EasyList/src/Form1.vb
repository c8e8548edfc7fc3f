Imports beWISE.Info
Imports beWISE.Functions

Public Class Form1

    Private Create As New beWISE.Functions
    Private beWiseInfo As New beWISE.Info
    ''' <summary>
    ''' Shared cursor over the variable store: PopulateList and UpdateList move it with FindFirst,
    ''' FindNext and FindHandle, and then read the var* properties at its current position.
    ''' </summary>
    Public MyList As beWISE.obj_LIST
    Private MyFilter As String
    Public InitTimerInterval As Short = 500
    Public OneInterval As Short = 500
    Public MaxSlider As Short = 20

    Public ShowBlinker As Boolean = False

    ''' <summary>
    ''' Variable count seen on the previous tick. Timer1_Tick compares it with the live count to
    ''' choose between a value refresh and a full reload.
    ''' </summary>
    Private MybeWiseCurrent As Integer

#Region "NEW FORM"

    Private Sub Form1_Load(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles MyBase.Load


        ' A product id below 2 ends the whole application with End, before any list or timer is
        ' set up.
        If beWiseInfo.beWISE_ProductId() < 2 Then
            MsgBox("This tool cannot be used with the beWISE " & beWiseInfo.beWISE_ProductName() & " Version")
            End
        End If

        Dim PathFN As String = Environ("ProgramFiles") & "\Landevex"

        HelpProvider1.HelpNamespace = PathFN & "\Docu\beWISEToolsManual.chm"


        MyList = Create.New_obj_LIST("")

        beWise_init()

        text_init()

        TrackBar1.Visible = True
        Label4.Visible = True
        lbFrequ.Visible = True

        ' The timer starts only after beWise_init has filled the list, so the first tick always
        ' finds rows to update.
        Timer1.Interval = InitTimerInterval
        Timer1.Enabled = True

        Timer1.Interval = InitTimerInterval
        lbFrequ.Text = CStr(InitTimerInterval / 1000) & " sec"
        ' Slider position is the interval divided by OneInterval, for example 500 / 500 gives 1.
        TrackBar1.Value = CInt(InitTimerInterval / OneInterval)
        TrackBar1.Maximum = MaxSlider


    End Sub

    Private Sub SetToolTip()

        ToolTip1.SetToolTip(SetFilter, "Press this button to populate the list with all variables matching 'filter'")
        ToolTip1.SetToolTip(tFilter, "Enter partial or full name of beWISE variable(s); only compares leading characters")
        ToolTip1.SetToolTip(ListView1, "A list of all beWISE variables (name, type, value) meeting the filter specified")

    End Sub

    Private Sub text_init()

        Text = "beWISE " & beWiseInfo.beWISE_ProductName() & " " & beWiseInfo.beWISE_Version() & " - EasyList"

        Me.ToolStripStatusLabel1.Text = "Version " & My.Application.Info.Version.ToString & " "
        Me.ToolStripStatusLabel3.Text = My.Application.Info.Copyright.ToString & " " & _
            My.Application.Info.CompanyName.ToString & "   "

        ToolStripStatusLabel2.IsLink = True

        ToolStripStatusLabel2.LinkBehavior = LinkBehavior.AlwaysUnderline
        ToolStripStatusLabel2.Tag = "http://www.landevex.example"
        ToolStripStatusLabel2.Text = "Go Landevex"

        SetToolTip()

    End Sub

    Private Sub beWise_init()

        MyFilter = ""
        PopulateList()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles Timer1.Tick

        ToolStripStatusLabel4.Text = "Variables: " & CStr(MyList.beWiseCurrent) & " / " & CStr(MyList.beWiseMaximum)

        ' The same count means only values are refreshed; a different count rebuilds the rows.
        If MybeWiseCurrent = MyList.beWiseCurrent Then
            UpdateList()
        Else
            PopulateList()
        End If

        ' Stored after the refresh, so a count change triggers exactly one reload.
        MybeWiseCurrent = MyList.beWiseCurrent

    End Sub

    Private Sub UpdateList()

        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            Dim row As ListViewItem = ListView1.Items.Item(i)

            ' The handle stored in the row's Tag by PopulateList moves MyList onto that variable.
            ' Rows whose handle is no longer found keep their old value.
            If MyList.FindHandle(CInt(row.Tag)) Then ' updates the mylist object with the var having the right handle

                ' The cell is written only when its text differs, so unchanged rows are not
                ' redrawn on every tick.
                If row.SubItems.Item(2).Text <> CStr(MyList.varValue) Then
                    row.SubItems.Item(2).Text = CStr(MyList.varValue)

                End If

            End If

        Next

    End Sub

    Private Sub PopulateList()

        Dim li As ListViewItem

        ' The list is hidden while it is cleared and refilled, so it does not redraw after each
        ' added row.
        ListView1.Visible = False
        ListView1.Items.Clear()

        MyList.Filter = MyFilter

        If MyList.FindFirst() Then
            ' Walks the cursor from FindFirst through FindNext until it stops on an invalid entry.
            Do While MyList.varIsValid
                li = ListView1.Items.Add(MyList.varName)
                ' Choose is 1-based, so type 0 gives INTEGER, 2 gives DOUBLE, 4 gives STRING, and
                ' 1 or 3 give an empty text.
                li.SubItems.Add(Choose(CInt(MyList.varType) + 1, "INTEGER", "", "DOUBLE", "", "STRING"))
                li.SubItems.Add(CStr(MyList.varValue))
                li.Tag = MyList.varHandle
                MyList.FindNext()

            Loop
        End If

        ListView1.Visible = True

    End Sub

    Private Sub toolStripStatusLabel2_Click(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click

        Dim link As ToolStripLabel = DirectCast(sender, ToolStripLabel)
        System.Diagnostics.Process.Start("IEXPLORE.EXE", link.Tag.ToString)
        link.LinkVisited = True

    End Sub

    Private Sub SetFilter_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles SetFilter.Click


        ' The filter takes effect only when this button is pressed; typing alone changes nothing.
        MyFilter = tFilter.Text
        PopulateList()

    End Sub

#End Region

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        ' The interval is the slider position times OneInterval, for example 4 × 500 = 2000 ms,
        ' shown as "2 sec".
        Timer1.Interval = OneInterval * TrackBar1.Value
        lbFrequ.Text = CStr(OneInterval * TrackBar1.Value / 1000)
        lbFrequ.Text = lbFrequ.Text & " sec"

    End Sub


End Class
