Imports beWISE


''' <summary>
''' Mirrors up to ten chosen server variables into rows of labels and appends their values to a CSV
''' file. Load builds the slot control arrays and two variable lists: MyList walks every variable,
''' and RefreshMyTriggerL follows the trigger variable. Refresher and WriteLogfile both walk MyList
''' and match each variable's name against every slot's combo text, so a slot shows or logs only a
''' variable whose name it holds exactly. Rows are written only while LoggerActive is set, which
''' needs Open and then Start. Timer1 drives rows in time mode, and header rows naming the columns
''' are added whenever a selection changes during logging.
''' </summary>
Public Class EasyLogger

   ''' <summary>
   ''' Supplies the product id, name and version checked and shown in Load.
   ''' </summary>
   Dim beWiseInfo As New Info
   Dim Create As New Functions
   ''' <summary>
   ''' Shared list walked with FindFirst/FindNext by every method that fills combos, labels or log
   ''' rows; each walk restarts from FindFirst because the same object is reused.
   ''' </summary>
   Public MyList As obj_LIST
   ''' <summary>
   ''' Count of valid variables seen by the last full walk in beWise_init or in a slot's drop-down.
   ''' </summary>
   Public beWiseNoVariables As Int64

   ''' <summary>
   ''' Start interval in msec; Load sets tbSlider to InitTimerInterval / OneInterval, so 500 / 500
   ''' gives position 1, while 750 / 500 = 1.5 would round to position 2 and leave the timer at 750.
   ''' </summary>
   Public InitTimerInterval As Short = 500
   ''' <summary>
   ''' Slider step in msec: interval = OneInterval * slider position.
   ''' </summary>
   Public OneInterval As Short = 500
   ''' <summary>
   ''' Highest slider position, so the longest interval is 20 * 500 = 10000 msec.
   ''' </summary>
   Public MaxSlider As Short = 20
   Public ShowBlinker As Boolean = True
   ''' <summary>
   ''' Flipped on every Refresher call to alternate the status image.
   ''' </summary>
   Public showBlinkBit As Boolean = False

   ''' <summary>
   ''' File number from FreeFile, set in btNew_Click and used by every PrintLine.
   ''' </summary>
   Public LoggerFileNo As Integer
   Public LoggerFileName As String
   ''' <summary>
   ''' Gate for WriteLogfile and WriteLogfileHeader: both return at once while it is False, so rows
   ''' appear only between Start and Stop.
   ''' </summary>
   Public LoggerActive As Boolean = False

   'This App works with 10 beWISE variables
   Public cb_V As ComboBox()
   ''' <summary>
   ''' Type and value labels, matched by index to cb_V: slot i shows cb_ty(i) and cb_val(i).
   ''' </summary>
   Public cb_ty As Label()
   Public cb_val As Label()
   ''' <summary>
   ''' Highest slot index; every slot loop runs 1 To cb_VmaxIndex, and the 101-element row buffers
   ''' hold at most 100 slots.
   ''' </summary>
   Public cb_VmaxIndex As Short

   ''' <summary>
   ''' cbEvent_TextChanged sets its Filter to the chosen trigger name and reads the first match's
   ''' type and value from it.
   ''' </summary>
   Public WithEvents RefreshMyTriggerL As beWISE.obj_LIST


   Private Sub EasyLogger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      ' A product id below 3 shows a message, and End stops the whole application before any
      ' control is set up.
      If beWiseInfo.beWISE_ProductId < 3 Then
         Timer1.Enabled = False : Timer2.Enabled = False
         MsgBox("This tool cannot be used with the beWISE " + beWiseInfo.beWISE_ProductName.ToString + " Version")
         End
      Else
         Me.Text = "beWISE " + beWiseInfo.beWISE_ProductName.ToString + " " + beWiseInfo.beWISE_Version.ToString + " - EasyLogger"
      End If

      ' With this help file set, F1 on a control marked with SetShowHelp opens it at that
      ' control's keyword.
      Dim AppDir As String = Environ("ProgramFiles") & "\Landevex"       'retrieve location of the path of the landevex folder
      HelpProvider1.HelpNamespace = AppDir + "\Docu\beWISEToolsManual.chm"   'add path to help file

      ' The control arrays must exist before SetToolTip, beWise_init and the slot handlers index
      ' them.
      cb_V = getControlArray(Me, "cb_V", "")     'that will create the cb_V array too
      cb_ty = getControlArray(Me, "cb_ty", "")
      cb_val = getControlArray(Me, "cb_val", "")
      cb_VmaxIndex = getControlArrayMaxIndex(Me, "cb_V", "")

      ' Both lists must exist before beWise_init walks MyList and before rbTimer.Checked below
      ' runs rbTimer_CheckedChanged, which sets RefreshMyTriggerL.Filter.
      RefreshMyTriggerL = Create.New_obj_LIST("")
      MyList = Create.New_obj_LIST("")
      MyList.Filter = ""

      beWise_init()

      ToolStripStatusLabel1.Text = "Version " + My.Application.Info.Version.ToString & " "
      ToolStripStatusLabel3.Text = My.Application.Info.Copyright.ToString & " " + My.Application.Info.CompanyName.ToString & "   "
      ToolStripStatusLabel2.IsLink = True
      ToolStripStatusLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
      ToolStripStatusLabel2.Tag = "http://www.landevex.example"
      ToolStripStatusLabel2.Text = "Go Landevex"

      ' Overrides the designer's 1000 msec; lbFrequ then shows 500 / 1000 = 0.5 sec.
      Timer1.Interval = InitTimerInterval       ' default value
      lbFrequ.Text = InitTimerInterval / 1000 & " sec"
      ' Position 1 lies inside the designer's 1..20 range, so setting Value before Maximum does
      ' not throw.
      tbSlider.Value = InitTimerInterval / OneInterval
      tbSlider.Maximum = MaxSlider

      SetToolTip()

      ' rbTimer starts unchecked, so this raises rbTimer_CheckedChanged, which enables Timer1 and
      ' disables the trigger combo; the form starts in time mode.
      rbTimer.Checked = True

      ToolStripStatusLabel5.Visible = ShowBlinker


   End Sub

   Private Sub SetToolTip()

      ToolTip1.SetToolTip(Label1, "beWISE variable name")
      ' With 500 and 20 this reads "500msec - 10sec (500msec steps)".
      ToolTip1.SetToolTip(tbSlider, "Update Interval between " & OneInterval & "msec - " & MaxSlider * OneInterval / 1000 & "sec (" & OneInterval & "msec steps)")
      ToolTip1.SetToolTip(lbFrequ, "Interval shown in seconds")
      ToolTip1.SetToolTip(Label2, "beWISE variable value")
      ToolTip1.SetToolTip(Label3, "beWISE variable type")

      For i = 1 To cb_VmaxIndex
         ToolTip1.SetToolTip(cb_V(i), "Choose a beWISE variable name")
      Next

      ToolTip1.SetToolTip(tbSlider, "Update Interval between " & OneInterval & "msec - " & MaxSlider * OneInterval / 1000 & "sec (" & OneInterval & "msec steps)")

      ' Logger 
      ToolTip1.SetToolTip(grLogger, "Logger control to start/stop logging into file")
      ToolTip1.SetToolTip(btStart, "START writing into log file")
      ToolTip1.SetToolTip(btStop, "STOP writing into log file")
      ToolTip1.SetToolTip(grLogFile, "Log file control new / close / information")
      ToolTip1.SetToolTip(btNew, "Take or create a new log file")
      ToolTip1.SetToolTip(btClose, "Close the log file used")

      ' Trigger method
      ToolTip1.SetToolTip(grTrigger, "Logging Method: TIME-based or EVENT-based")
      ToolTip1.SetToolTip(rbTimer, "Logging is TIME-based")
      ToolTip1.SetToolTip(rbEvent, "Logging is EVENT-based")
      ToolTip1.SetToolTip(cbEvent, "Every time the value of this beWISE VARIABLE changes a log record is written")


   End Sub

   Private Sub beWise_init()

      beWiseNoVariables = 0
      ' Each variable name goes into every slot combo and into the trigger combo, so all slots
      ' start with the same full list.
      If MyList.FindFirst Then
         Do While MyList.varIsValid
            beWiseNoVariables += 1
            For i = 1 To cb_VmaxIndex
               cb_V(i).Items.Add(MyList.varName)
               cb_ty(i).Text() = ""
               cb_val(i).Text() = ""
            Next
            cbEvent.Items.Add(MyList.varName)
            MyList.FindNext()
         Loop
      End If

   End Sub

   Private Sub toolStripStatusLabel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click

      Dim toolStripLabel As ToolStripLabel = CType(sender, ToolStripLabel)
      System.Diagnostics.Process.Start("IEXPLORE.EXE", toolStripLabel.Tag.ToString)
      toolStripLabel.LinkVisited = True
   End Sub

   Private Sub cb_V_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_V6.TextChanged, cb_V5.TextChanged, cb_V4.TextChanged, cb_V3.TextChanged, cb_V2.TextChanged, cb_V10.TextChanged, cb_V1.TextChanged, cb_V9.TextChanged, cb_V8.TextChanged, cb_V7.TextChanged

      Dim index As Short

      ' Takes the slot index from the sender's name after its first four characters: "cb_V7" gives
      ' 7 and "cb_V10" gives 10.
      If (CType(sender, ComboBox)).Name.ToLower.IndexOf("cb_v") = 0 Then
         Dim s As String = (CType(sender, ComboBox)).Name.Substring(4, (CType(sender, ComboBox)).Name.Length - 4)
         If IsNumeric(s) Then
            index = CShort(s)
            If index <= cb_VmaxIndex Then
               cb_val(index).Text() = ""       'clear contents when pointer changes away from one id
               cb_ty(index).Text() = ""        'clear contents when pointer changes away from one id
            End If
         End If
      End If

      ' Refresher fills the changed slot at once instead of waiting for the next tick; while
      ' logging, a new header row records the changed column names with an empty method column.
      Refresher()
      If LoggerActive Then
         WriteLogfileHeader("")
      End If

   End Sub

   Private Sub cb_V_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_V6.DropDown, cb_V5.DropDown, cb_V4.DropDown, cb_V3.DropDown, cb_V2.DropDown, cb_V10.DropDown, cb_V1.DropDown, cb_V9.DropDown, cb_V8.DropDown, cb_V7.DropDown

      Dim index As Short

      ' Rebuilds only the opened slot's list, so variables that appeared since load can be picked;
      ' if FindFirst fails, the old items stay.
      If (CType(sender, ComboBox)).Name.ToLower.IndexOf("cb_v") = 0 Then
         Dim s As String = (CType(sender, ComboBox)).Name.Substring(4, (CType(sender, ComboBox)).Name.Length - 4)
         If IsNumeric(s) Then
            index = CShort(s)
            If index <= cb_VmaxIndex Then

               ' re-find all available beWISE variables
               beWiseNoVariables = 0
               If MyList.FindFirst Then
                  cb_V(index).Items.Clear()
                  Do While MyList.varIsValid
                     beWiseNoVariables += 1
                     cb_V(index).Items.Add(MyList.varName)
                     MyList.FindNext()
                  Loop

               End If
               ' Timer2_Tick overwrites this text with current/maximum counts on its next tick.
               ToolStripStatusLabel4.Text = "Available are: " & beWiseNoVariables & " variables"
            End If

         End If
      End If

   End Sub


   Private Sub WriteLogfile(ByVal EventVal As String)

      Dim logLine As String
      Dim TimeStamp As String
      Dim TimeStampMil As String
      Dim index As Short
      ' Filled from index 1 To cb_VmaxIndex; a slot whose name matches no variable stays empty and
      ' still yields an empty CSV field.
      Dim cbLogText(100) As String
      logLine = ""

      If Not LoggerActive Then
         Exit Sub
      End If

      For index = 1 To cb_VmaxIndex
         cbLogText(index) = ""
      Next

      If MyList.FindFirst Then
         Do While MyList.varIsValid
            ' Every variable is compared with every slot, so two slots naming the same variable
            ' both get its value.
            For index = 1 To cb_VmaxIndex
               If MyList.varName = cb_V(index).Text Then
                  cbLogText(index) = Convert.ToString(MyList.varValue)
               End If
            Next

            MyList.FindNext()
         Loop

      End If

      ' Row layout is date-time, milliseconds, method text, then one field per slot, each followed
      ' by a comma; with ten slots and only the first two set, the tail reads "Interval @ 1500
      ' msec,12,3.5,,,,,,,,,".
      TimeStamp = Format(Now, "yyyy.MM.dd HH:mm:ss")
      TimeStampMil = Now.Millisecond

      For index = 1 To cb_VmaxIndex
         logLine += cbLogText(index) & ","
      Next


      PrintLine(LoggerFileNo, TimeStamp + "," + TimeStampMil + "," + EventVal + "," + logLine)

   End Sub

   Private Sub WriteLogfileHeader(ByVal EventVar As String)
      ' Logging into the logfile
      ' START button turns on the logging into the file
      ' STOP button turns off the logging into the file

      ' only ONE logfile can be open at the same time
      ' CLOSE button closes the logfile

      '-----------------------------------------------

      Dim logLine As String
      Dim TimeStamp As String
      Dim TimeStampMil As String
      Dim index As Short
      Dim cbLogHead(100) As String
      logLine = ""

      If Not LoggerActive Then
         Exit Sub
      End If

      For index = 1 To cb_VmaxIndex
         cbLogHead(index) = ""
      Next

      ' Same walk as WriteLogfile, but it stores the names, so header columns line up with the
      ' value columns of later rows.
      If MyList.FindFirst Then
         Do While MyList.varIsValid
            For index = 1 To cb_VmaxIndex
               If MyList.varName = cb_V(index).Text Then
                  cbLogHead(index) = MyList.varName
               End If
            Next
            MyList.FindNext()
         Loop

      End If

      TimeStamp = Format(Now, "yyyy.MM.dd HH:mm:ss")
      TimeStampMil = Now.Millisecond

      For index = 1 To cb_VmaxIndex
         logLine += cbLogHead(index) & ","
      Next

      ' The third field carries EventVar: the trigger name when called from Start or cbEvent,
      ' empty after a slot change.
      PrintLine(LoggerFileNo, TimeStamp + "," + TimeStampMil + "," + EventVar + "," + logLine)

   End Sub


   Private Sub btNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNew.Click
      ' new logfile

      Dim ofile As New OpenFileDialog

      ofile.Filter = "csv Files|*.csv"
      ofile.Title = "Select a csv File"
      ' Off so that a new name can be typed; OpenMode.Append creates the file or adds to its end.
      ofile.CheckFileExists = False

      If ofile.ShowDialog = DialogResult.OK Then
         LoggerFileName = ofile.FileName
         lbLogFileName.Text = LoggerFileName

         ' The same number serves every PrintLine until btClose_Click's FileClose closes all files
         ' opened this way.
         LoggerFileNo = FreeFile()

         ' Any error from here on, such as the file being held by another program, jumps to
         ' ErrorHandler.
         On Error GoTo ErrorHandler
         FileOpen(LoggerFileNo, LoggerFileName, OpenMode.Append)

         ' Titles for the first three columns only; the variable-name columns come from the header
         ' row written at Start.
         PrintLine(LoggerFileNo, "Date / Time Stamp" + "," + "Milliseconds" + "," + "Logging Method")
         btStart.Enabled = True
         btStop.Enabled = False
      Else
         Exit Sub
      End If

      Exit Sub

ErrorHandler:

      MsgBox("Log file could not be opened. Most likely it is open by an other application.", MsgBoxStyle.Critical, Title:="Open log file")
      btStart.Enabled = False
      btStop.Enabled = False

      lbLogFileName.Text = "."

   End Sub

   Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
      ' close logfile

      FileClose()
      btStart.Enabled = False
      btStop.Enabled = False
      btNew.Enabled = True
      lbLogFileName.Text = "."
      btClose.Enabled = False

   End Sub

   Private Sub btStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStart.Click

      ' Must be set before WriteLogfileHeader, which returns at once while it is False; Open and
      ' Close are locked so the file cannot change during logging.
      LoggerActive = True
      WriteLogfileHeader(cbEvent.Text)
      btStart.Enabled = False
      btStop.Enabled = True
      btNew.Enabled = False
      btClose.Enabled = False
      grLogger.BackColor = Color.LightPink


   End Sub

   Private Sub btStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStop.Click

      ' After Stop only Start or Close is offered; Open becomes available again only after Close.
      LoggerActive = False
      btStart.Enabled = True
      btStop.Enabled = False
      btNew.Enabled = False
      btClose.Enabled = True
      grLogger.BackColor = Color.FromKnownColor(KnownColor.Control)


   End Sub

   Private Sub rbTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTimer.CheckedChanged

      ' Time mode: Timer1 ticks produce rows, and clearing cbEvent raises cbEvent_TextChanged
      ' whenever it held a name.
      cbEvent.Enabled = False
      Timer1.Enabled = True
      tbSlider.Enabled = True
      cbEvent.Text = ""
      RefreshMyTriggerL.Filter = cbEvent.Text
      TriggerType.Text = "."
      TriggerVal.Text = "."

   End Sub

   Private Sub rbEvent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEvent.CheckedChanged

      ' Event mode stops Timer1, so no interval rows are written and the slider is locked.
      tbSlider.Enabled = False
      Timer1.Enabled = False
      cbEvent.Enabled = True

   End Sub

   Private Sub cbEvent_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEvent.DropDown

      ' Rebuilt on each opening so the list matches the variables present now.
      cbEvent.Items.Clear()
      If MyList.FindFirst Then
         Do While MyList.varIsValid
            cbEvent.Items.Add(MyList.varName)
            MyList.FindNext()
         Loop
      End If

   End Sub

   Private Sub cbEvent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEvent.TextChanged

      ' pointer to the beWISE variable
      RefreshMyTriggerL.Filter = cbEvent.Text

      If RefreshMyTriggerL.FindFirst Then       'if it becomes empty or if the beWISE variable is doing something. if it doesn't then leave it

         ' varType 0, 2 and 4 map to INTEGER, DOUBLE and STRING; 1 and 3 give an empty label.
         TriggerType.Text = Choose(RefreshMyTriggerL.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
         TriggerVal.Text = RefreshMyTriggerL.varValue
         ' Header row with the new trigger name in the method column; nothing is written unless
         ' logging is active.
         WriteLogfileHeader(cbEvent.Text)
      Else
         TriggerType.Text = "."
         TriggerVal.Text = "."
         WriteLogfileHeader(cbEvent.Text)
      End If

   End Sub

   Private Sub RefreshMyTriggerL_Changed() Handles RefreshMyTriggerL.Changed
      ' Event will be reached every time the watched beWiSE variable changes or gets it value refreshed

      If RefreshMyTriggerL.FindFirst Then       'if it becomes empty or if the beWISE variable is doing something. if it doesn't then leave it

         TriggerVal.Text = RefreshMyTriggerL.varValue

         Refresher()
         WriteLogfile(Convert.ToString(RefreshMyTriggerL.varValue))
      Else
         TriggerType.Text = "."
         TriggerVal.Text = "."
      End If

   End Sub

   Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

      ' runs at certain intervals
      Refresher()
      ' At slider position 3 the method column reads "Interval @ 1500 msec"; labels still refresh
      ' while logging is stopped.
      WriteLogfile("Interval @ " & Timer1.Interval & " msec")

   End Sub

   Private Sub Refresher()
      ' update beWISE variable contents
      ' mainly the value could have changed

      If MyList.FindFirst() Then             'takes first beWISE variable in the list (since list object points at the beginning of the list )
         Do While MyList.varIsValid
            For i = 1 To cb_VmaxIndex            'In _name there is the beWISE variable name to search for
               If MyList.varName = cb_V(i).Text Then
                  cb_val(i).Text = MyList.varValue
                  cb_ty(i).Text = Choose(MyList.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
               End If

            Next
            MyList.FindNext()    'go to next beWISE variable
         Loop
      End If

      ' Alternates between ImageList1 images 0 and 1, so the indicator changes once per refresh.
      If ShowBlinker Then
         If showBlinkBit Then
            showBlinkBit = False
            ToolStripStatusLabel5.Image = ImageList1.Images(1)      ' like edel_red.ico
         Else
            showBlinkBit = True
            ToolStripStatusLabel5.Image = ImageList1.Images(0)
         End If
      End If

   End Sub


   Private Sub tbSlider_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSlider.Scroll
      ' slider for the LOGGING interval

      Timer1.Interval = OneInterval * tbSlider.Value      ' recalculate in steps of OneInterval (e.g. 500 or 750 msec)
      ' Position 3 gives 1500 msec and "1.5 sec"; the designer minimum of 1 keeps the interval at
      ' or above 500 msec.
      lbFrequ.Text = OneInterval * tbSlider.Value / 1000    ' make seconds on screen
      lbFrequ.Text &= " sec"

   End Sub

   ''' <summary>
   ''' Runs at the designer's default Timer2 interval and replaces any drop-down count text with
   ''' current and maximum figures from MyList.
   ''' </summary>
   Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
      'timer made to refresh the amount of available beWISE variables in beWISE every number of seconds as set by the timer
      'no need to do it realtime. Most likely gonna be quite stable apart from when a task just ends / starts

      'puts this number in the statusbar

      ToolStripStatusLabel4.Text = "Variables: " + CStr(MyList.beWiseCurrent) + " / " + CStr(MyList.beWiseMaximum)
   End Sub


End Class
