<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EasyLogger
   Inherits System.Windows.Forms.Form

   'Form overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EasyLogger))
      Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
      Me.Label1 = New System.Windows.Forms.Label
      Me.Label2 = New System.Windows.Forms.Label
      Me.Label3 = New System.Windows.Forms.Label
      Me.cb_ty1 = New System.Windows.Forms.Label
      Me.cb_val1 = New System.Windows.Forms.Label
      Me.cb_V1 = New System.Windows.Forms.ComboBox
      Me.cb_V2 = New System.Windows.Forms.ComboBox
      Me.cb_ty2 = New System.Windows.Forms.Label
      Me.cb_val2 = New System.Windows.Forms.Label
      Me.cb_V5 = New System.Windows.Forms.ComboBox
      Me.cb_V4 = New System.Windows.Forms.ComboBox
      Me.cb_V3 = New System.Windows.Forms.ComboBox
      Me.cb_ty4 = New System.Windows.Forms.Label
      Me.cb_ty5 = New System.Windows.Forms.Label
      Me.cb_ty3 = New System.Windows.Forms.Label
      Me.cb_val5 = New System.Windows.Forms.Label
      Me.cb_val4 = New System.Windows.Forms.Label
      Me.cb_val3 = New System.Windows.Forms.Label
      Me.cb_val8 = New System.Windows.Forms.Label
      Me.cb_val9 = New System.Windows.Forms.Label
      Me.cb_val10 = New System.Windows.Forms.Label
      Me.cb_ty8 = New System.Windows.Forms.Label
      Me.cb_ty10 = New System.Windows.Forms.Label
      Me.cb_ty9 = New System.Windows.Forms.Label
      Me.cb_V8 = New System.Windows.Forms.ComboBox
      Me.cb_V9 = New System.Windows.Forms.ComboBox
      Me.cb_V10 = New System.Windows.Forms.ComboBox
      Me.cb_val7 = New System.Windows.Forms.Label
      Me.cb_ty7 = New System.Windows.Forms.Label
      Me.cb_V7 = New System.Windows.Forms.ComboBox
      Me.cb_ty6 = New System.Windows.Forms.Label
      Me.cb_val6 = New System.Windows.Forms.Label
      Me.cb_V6 = New System.Windows.Forms.ComboBox
      Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
      Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
      Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
      Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
      Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
      Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
      Me.tbSlider = New System.Windows.Forms.TrackBar
      Me.Label4 = New System.Windows.Forms.Label
      Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.lbFrequ = New System.Windows.Forms.Label
      Me.btStart = New System.Windows.Forms.Button
      Me.btStop = New System.Windows.Forms.Button
      Me.btNew = New System.Windows.Forms.Button
      Me.grTrigger = New System.Windows.Forms.GroupBox
      Me.TriggerVal = New System.Windows.Forms.Label
      Me.TriggerType = New System.Windows.Forms.Label
      Me.Label5 = New System.Windows.Forms.Label
      Me.cbEvent = New System.Windows.Forms.ComboBox
      Me.rbEvent = New System.Windows.Forms.RadioButton
      Me.rbTimer = New System.Windows.Forms.RadioButton
      Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
      Me.grLogger = New System.Windows.Forms.GroupBox
      Me.grLogFile = New System.Windows.Forms.GroupBox
      Me.lbLogFileName = New System.Windows.Forms.Label
      Me.btClose = New System.Windows.Forms.Button
      Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
      Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
      Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
      Me.StatusStrip1.SuspendLayout()
      CType(Me.tbSlider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.grTrigger.SuspendLayout()
      Me.grLogger.SuspendLayout()
      Me.grLogFile.SuspendLayout()
      Me.SuspendLayout()
      '
      'Timer1
      '
      Me.Timer1.Enabled = True
      Me.Timer1.Interval = 1000
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.Location = New System.Drawing.Point(13, 25)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(140, 13)
      Me.Label1.TabIndex = 4
      Me.Label1.Text = "beWise variables to log"
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.Location = New System.Drawing.Point(320, 25)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(38, 13)
      Me.Label2.TabIndex = 5
      Me.Label2.Text = "value"
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.Location = New System.Drawing.Point(258, 25)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(31, 13)
      Me.Label3.TabIndex = 6
      Me.Label3.Text = "type"
      '
      'cb_ty1
      '
      Me.cb_ty1.AutoSize = True
      Me.cb_ty1.Location = New System.Drawing.Point(258, 58)
      Me.cb_ty1.Name = "cb_ty1"
      Me.cb_ty1.Size = New System.Drawing.Size(13, 13)
      Me.cb_ty1.TabIndex = 9
      Me.cb_ty1.Text = "- "
      '
      'cb_val1
      '
      Me.cb_val1.AutoSize = True
      Me.cb_val1.Location = New System.Drawing.Point(320, 58)
      Me.cb_val1.Name = "cb_val1"
      Me.cb_val1.Size = New System.Drawing.Size(34, 13)
      Me.cb_val1.TabIndex = 8
      Me.cb_val1.Tag = "        "
      Me.cb_val1.Text = "-        "
      '
      'cb_V1
      '
      Me.cb_V1.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V1, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V1, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.HelpProvider1.SetHelpString(Me.cb_V1, "")
      Me.cb_V1.Location = New System.Drawing.Point(16, 55)
      Me.cb_V1.Name = "cb_V1"
      Me.HelpProvider1.SetShowHelp(Me.cb_V1, True)
      Me.cb_V1.Size = New System.Drawing.Size(211, 21)
      Me.cb_V1.TabIndex = 7
      '
      'cb_V2
      '
      Me.cb_V2.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V2, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V2, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V2.Location = New System.Drawing.Point(16, 82)
      Me.cb_V2.Name = "cb_V2"
      Me.HelpProvider1.SetShowHelp(Me.cb_V2, True)
      Me.cb_V2.Size = New System.Drawing.Size(211, 21)
      Me.cb_V2.TabIndex = 10
      '
      'cb_ty2
      '
      Me.cb_ty2.AutoSize = True
      Me.cb_ty2.Location = New System.Drawing.Point(258, 85)
      Me.cb_ty2.Name = "cb_ty2"
      Me.cb_ty2.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty2.TabIndex = 11
      Me.cb_ty2.Text = "-"
      '
      'cb_val2
      '
      Me.cb_val2.AutoSize = True
      Me.cb_val2.Location = New System.Drawing.Point(320, 85)
      Me.cb_val2.Name = "cb_val2"
      Me.cb_val2.Size = New System.Drawing.Size(28, 13)
      Me.cb_val2.TabIndex = 12
      Me.cb_val2.Tag = "        "
      Me.cb_val2.Text = "-      "
      '
      'cb_V5
      '
      Me.cb_V5.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V5, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V5, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V5.Location = New System.Drawing.Point(16, 163)
      Me.cb_V5.Name = "cb_V5"
      Me.HelpProvider1.SetShowHelp(Me.cb_V5, True)
      Me.cb_V5.Size = New System.Drawing.Size(211, 21)
      Me.cb_V5.TabIndex = 13
      '
      'cb_V4
      '
      Me.cb_V4.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V4, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V4, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V4.Location = New System.Drawing.Point(16, 136)
      Me.cb_V4.Name = "cb_V4"
      Me.HelpProvider1.SetShowHelp(Me.cb_V4, True)
      Me.cb_V4.Size = New System.Drawing.Size(211, 21)
      Me.cb_V4.TabIndex = 14
      '
      'cb_V3
      '
      Me.cb_V3.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V3, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V3, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V3.Location = New System.Drawing.Point(16, 109)
      Me.cb_V3.Name = "cb_V3"
      Me.HelpProvider1.SetShowHelp(Me.cb_V3, True)
      Me.cb_V3.Size = New System.Drawing.Size(211, 21)
      Me.cb_V3.TabIndex = 15
      '
      'cb_ty4
      '
      Me.cb_ty4.AutoSize = True
      Me.cb_ty4.Location = New System.Drawing.Point(258, 139)
      Me.cb_ty4.Name = "cb_ty4"
      Me.cb_ty4.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty4.TabIndex = 16
      Me.cb_ty4.Text = "-"
      '
      'cb_ty5
      '
      Me.cb_ty5.AutoSize = True
      Me.cb_ty5.Location = New System.Drawing.Point(258, 166)
      Me.cb_ty5.Name = "cb_ty5"
      Me.cb_ty5.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty5.TabIndex = 17
      Me.cb_ty5.Text = "-"
      '
      'cb_ty3
      '
      Me.cb_ty3.AutoSize = True
      Me.cb_ty3.Location = New System.Drawing.Point(258, 112)
      Me.cb_ty3.Name = "cb_ty3"
      Me.cb_ty3.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty3.TabIndex = 18
      Me.cb_ty3.Text = "-"
      '
      'cb_val5
      '
      Me.cb_val5.AutoSize = True
      Me.cb_val5.Location = New System.Drawing.Point(320, 166)
      Me.cb_val5.Name = "cb_val5"
      Me.cb_val5.Size = New System.Drawing.Size(19, 13)
      Me.cb_val5.TabIndex = 19
      Me.cb_val5.Tag = "        "
      Me.cb_val5.Text = "-   "
      '
      'cb_val4
      '
      Me.cb_val4.AutoSize = True
      Me.cb_val4.Location = New System.Drawing.Point(320, 139)
      Me.cb_val4.Name = "cb_val4"
      Me.cb_val4.Size = New System.Drawing.Size(28, 13)
      Me.cb_val4.TabIndex = 20
      Me.cb_val4.Tag = "        "
      Me.cb_val4.Text = "-      "
      '
      'cb_val3
      '
      Me.cb_val3.AutoSize = True
      Me.cb_val3.Location = New System.Drawing.Point(320, 112)
      Me.cb_val3.Name = "cb_val3"
      Me.cb_val3.Size = New System.Drawing.Size(25, 13)
      Me.cb_val3.TabIndex = 21
      Me.cb_val3.Tag = "        "
      Me.cb_val3.Text = "-     "
      '
      'cb_val8
      '
      Me.cb_val8.AutoSize = True
      Me.cb_val8.Location = New System.Drawing.Point(320, 247)
      Me.cb_val8.Name = "cb_val8"
      Me.cb_val8.Size = New System.Drawing.Size(25, 13)
      Me.cb_val8.TabIndex = 36
      Me.cb_val8.Tag = "        "
      Me.cb_val8.Text = "-     "
      '
      'cb_val9
      '
      Me.cb_val9.AutoSize = True
      Me.cb_val9.Location = New System.Drawing.Point(320, 274)
      Me.cb_val9.Name = "cb_val9"
      Me.cb_val9.Size = New System.Drawing.Size(28, 13)
      Me.cb_val9.TabIndex = 35
      Me.cb_val9.Tag = "        "
      Me.cb_val9.Text = "-      "
      '
      'cb_val10
      '
      Me.cb_val10.AutoSize = True
      Me.cb_val10.Location = New System.Drawing.Point(320, 301)
      Me.cb_val10.Name = "cb_val10"
      Me.cb_val10.Size = New System.Drawing.Size(10, 13)
      Me.cb_val10.TabIndex = 34
      Me.cb_val10.Tag = "        "
      Me.cb_val10.Text = "-"
      '
      'cb_ty8
      '
      Me.cb_ty8.AutoSize = True
      Me.cb_ty8.Location = New System.Drawing.Point(258, 247)
      Me.cb_ty8.Name = "cb_ty8"
      Me.cb_ty8.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty8.TabIndex = 33
      Me.cb_ty8.Text = "-"
      '
      'cb_ty10
      '
      Me.cb_ty10.AutoSize = True
      Me.cb_ty10.Location = New System.Drawing.Point(258, 301)
      Me.cb_ty10.Name = "cb_ty10"
      Me.cb_ty10.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty10.TabIndex = 32
      Me.cb_ty10.Text = "-"
      '
      'cb_ty9
      '
      Me.cb_ty9.AutoSize = True
      Me.cb_ty9.Location = New System.Drawing.Point(258, 274)
      Me.cb_ty9.Name = "cb_ty9"
      Me.cb_ty9.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty9.TabIndex = 31
      Me.cb_ty9.Text = "-"
      '
      'cb_V8
      '
      Me.cb_V8.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V8, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V8, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V8.Location = New System.Drawing.Point(16, 244)
      Me.cb_V8.Name = "cb_V8"
      Me.HelpProvider1.SetShowHelp(Me.cb_V8, True)
      Me.cb_V8.Size = New System.Drawing.Size(211, 21)
      Me.cb_V8.TabIndex = 30
      '
      'cb_V9
      '
      Me.cb_V9.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V9, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V9, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V9.Location = New System.Drawing.Point(16, 271)
      Me.cb_V9.Name = "cb_V9"
      Me.HelpProvider1.SetShowHelp(Me.cb_V9, True)
      Me.cb_V9.Size = New System.Drawing.Size(211, 21)
      Me.cb_V9.TabIndex = 29
      '
      'cb_V10
      '
      Me.cb_V10.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V10, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V10, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V10.Location = New System.Drawing.Point(16, 298)
      Me.cb_V10.Name = "cb_V10"
      Me.HelpProvider1.SetShowHelp(Me.cb_V10, True)
      Me.cb_V10.Size = New System.Drawing.Size(211, 21)
      Me.cb_V10.TabIndex = 28
      '
      'cb_val7
      '
      Me.cb_val7.AutoSize = True
      Me.cb_val7.Location = New System.Drawing.Point(320, 220)
      Me.cb_val7.Name = "cb_val7"
      Me.cb_val7.Size = New System.Drawing.Size(28, 13)
      Me.cb_val7.TabIndex = 27
      Me.cb_val7.Tag = "        "
      Me.cb_val7.Text = "-      "
      '
      'cb_ty7
      '
      Me.cb_ty7.AutoSize = True
      Me.cb_ty7.Location = New System.Drawing.Point(258, 220)
      Me.cb_ty7.Name = "cb_ty7"
      Me.cb_ty7.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty7.TabIndex = 26
      Me.cb_ty7.Text = "-"
      '
      'cb_V7
      '
      Me.cb_V7.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V7, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V7, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V7.Location = New System.Drawing.Point(16, 217)
      Me.cb_V7.Name = "cb_V7"
      Me.HelpProvider1.SetShowHelp(Me.cb_V7, True)
      Me.cb_V7.Size = New System.Drawing.Size(211, 21)
      Me.cb_V7.TabIndex = 25
      '
      'cb_ty6
      '
      Me.cb_ty6.AutoSize = True
      Me.cb_ty6.Location = New System.Drawing.Point(258, 193)
      Me.cb_ty6.Name = "cb_ty6"
      Me.cb_ty6.Size = New System.Drawing.Size(10, 13)
      Me.cb_ty6.TabIndex = 24
      Me.cb_ty6.Text = "-"
      '
      'cb_val6
      '
      Me.cb_val6.AutoSize = True
      Me.cb_val6.Location = New System.Drawing.Point(320, 193)
      Me.cb_val6.Name = "cb_val6"
      Me.cb_val6.Size = New System.Drawing.Size(10, 13)
      Me.cb_val6.TabIndex = 23
      Me.cb_val6.Tag = "        "
      Me.cb_val6.Text = "-"
      '
      'cb_V6
      '
      Me.cb_V6.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cb_V6, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me.cb_V6, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cb_V6.Location = New System.Drawing.Point(16, 190)
      Me.cb_V6.Name = "cb_V6"
      Me.HelpProvider1.SetShowHelp(Me.cb_V6, True)
      Me.cb_V6.Size = New System.Drawing.Size(211, 21)
      Me.cb_V6.TabIndex = 22
      '
      'StatusStrip1
      '
      Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel2})
      Me.StatusStrip1.Location = New System.Drawing.Point(0, 526)
      Me.StatusStrip1.Name = "StatusStrip1"
      Me.StatusStrip1.Size = New System.Drawing.Size(747, 22)
      Me.StatusStrip1.TabIndex = 37
      Me.StatusStrip1.Text = "StatusStrip1"
      '
      'ToolStripStatusLabel1
      '
      Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
      Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(132, 17)
      Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
      '
      'ToolStripStatusLabel3
      '
      Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
      Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(111, 17)
      Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
      Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'ToolStripStatusLabel4
      '
      Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
      Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(132, 17)
      Me.ToolStripStatusLabel4.Text = "ToolStripStatusLabel4"
      '
      'ToolStripStatusLabel5
      '
      Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
      Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(178, 17)
      Me.ToolStripStatusLabel5.Spring = True
      Me.ToolStripStatusLabel5.ToolTipText = "Indicator will go ON/OFF every time values are refreshed"
      '
      'ToolStripStatusLabel2
      '
      Me.ToolStripStatusLabel2.IsLink = True
      Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
      Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(178, 17)
      Me.ToolStripStatusLabel2.Spring = True
      Me.ToolStripStatusLabel2.Text = "Go Landevex"
      Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'tbSlider
      '
      Me.tbSlider.Location = New System.Drawing.Point(129, 40)
      Me.tbSlider.Maximum = 20
      Me.tbSlider.Minimum = 1
      Me.tbSlider.Name = "tbSlider"
      Me.tbSlider.Size = New System.Drawing.Size(144, 45)
      Me.tbSlider.TabIndex = 38
      Me.tbSlider.TickStyle = System.Windows.Forms.TickStyle.Both
      Me.tbSlider.Value = 1
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label4.Location = New System.Drawing.Point(12, 49)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(117, 13)
      Me.Label4.TabIndex = 39
      Me.Label4.Text = "Logging INTERVAL"
      '
      'lbFrequ
      '
      Me.lbFrequ.AutoSize = True
      Me.lbFrequ.Location = New System.Drawing.Point(64, 69)
      Me.lbFrequ.Name = "lbFrequ"
      Me.lbFrequ.Size = New System.Drawing.Size(42, 13)
      Me.lbFrequ.TabIndex = 40
      Me.lbFrequ.Text = "lbFrequ"
      '
      'btStart
      '
      Me.btStart.Enabled = False
      Me.HelpProvider1.SetHelpKeyword(Me.btStart, "EasyLogger - Logging into the log file")
      Me.HelpProvider1.SetHelpNavigator(Me.btStart, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.btStart.Location = New System.Drawing.Point(6, 19)
      Me.btStart.Name = "btStart"
      Me.HelpProvider1.SetShowHelp(Me.btStart, True)
      Me.btStart.Size = New System.Drawing.Size(37, 25)
      Me.btStart.TabIndex = 42
      Me.btStart.Text = "Start"
      Me.btStart.UseVisualStyleBackColor = True
      '
      'btStop
      '
      Me.btStop.Enabled = False
      Me.HelpProvider1.SetHelpKeyword(Me.btStop, "EasyLogger - Logging into the log file")
      Me.HelpProvider1.SetHelpNavigator(Me.btStop, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.btStop.Location = New System.Drawing.Point(58, 19)
      Me.btStop.Name = "btStop"
      Me.HelpProvider1.SetShowHelp(Me.btStop, True)
      Me.btStop.Size = New System.Drawing.Size(37, 25)
      Me.btStop.TabIndex = 43
      Me.btStop.Text = "Stop"
      Me.btStop.UseVisualStyleBackColor = True
      '
      'btNew
      '
      Me.HelpProvider1.SetHelpKeyword(Me.btNew, "EasyLogger - Logging into the log file")
      Me.HelpProvider1.SetHelpNavigator(Me.btNew, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.btNew.Location = New System.Drawing.Point(6, 19)
      Me.btNew.Name = "btNew"
      Me.HelpProvider1.SetShowHelp(Me.btNew, True)
      Me.btNew.Size = New System.Drawing.Size(42, 25)
      Me.btNew.TabIndex = 44
      Me.btNew.Text = "Open"
      Me.btNew.UseVisualStyleBackColor = True
      '
      'grTrigger
      '
      Me.grTrigger.Controls.Add(Me.TriggerVal)
      Me.grTrigger.Controls.Add(Me.TriggerType)
      Me.grTrigger.Controls.Add(Me.Label5)
      Me.grTrigger.Controls.Add(Me.cbEvent)
      Me.grTrigger.Controls.Add(Me.rbEvent)
      Me.grTrigger.Controls.Add(Me.rbTimer)
      Me.grTrigger.Controls.Add(Me.tbSlider)
      Me.grTrigger.Controls.Add(Me.lbFrequ)
      Me.grTrigger.Controls.Add(Me.Label4)
      Me.HelpProvider1.SetHelpKeyword(Me.grTrigger, "EasyLogger - Trigger method")
      Me.HelpProvider1.SetHelpNavigator(Me.grTrigger, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.HelpProvider1.SetHelpString(Me.grTrigger, "")
      Me.grTrigger.Location = New System.Drawing.Point(16, 408)
      Me.grTrigger.Name = "grTrigger"
      Me.HelpProvider1.SetShowHelp(Me.grTrigger, True)
      Me.grTrigger.Size = New System.Drawing.Size(662, 94)
      Me.grTrigger.TabIndex = 46
      Me.grTrigger.TabStop = False
      Me.grTrigger.Text = "Logging Method"
      '
      'TriggerVal
      '
      Me.TriggerVal.AutoSize = True
      Me.TriggerVal.Location = New System.Drawing.Point(510, 72)
      Me.TriggerVal.Name = "TriggerVal"
      Me.TriggerVal.Size = New System.Drawing.Size(10, 13)
      Me.TriggerVal.TabIndex = 44
      Me.TriggerVal.Text = "."
      '
      'TriggerType
      '
      Me.TriggerType.AutoSize = True
      Me.TriggerType.Location = New System.Drawing.Point(428, 72)
      Me.TriggerType.Name = "TriggerType"
      Me.TriggerType.Size = New System.Drawing.Size(10, 13)
      Me.TriggerType.TabIndex = 43
      Me.TriggerType.Text = "."
      '
      'Label5
      '
      Me.Label5.AutoSize = True
      Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label5.Location = New System.Drawing.Point(332, 49)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(93, 13)
      Me.Label5.TabIndex = 42
      Me.Label5.Text = "On CHANGE of"
      '
      'cbEvent
      '
      Me.cbEvent.FormattingEnabled = True
      Me.HelpProvider1.SetHelpKeyword(Me.cbEvent, "EasyLogger - Trigger method")
      Me.HelpProvider1.SetHelpNavigator(Me.cbEvent, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.cbEvent.Location = New System.Drawing.Point(431, 46)
      Me.cbEvent.Name = "cbEvent"
      Me.HelpProvider1.SetShowHelp(Me.cbEvent, True)
      Me.cbEvent.Size = New System.Drawing.Size(211, 21)
      Me.cbEvent.TabIndex = 41
      '
      'rbEvent
      '
      Me.rbEvent.AutoSize = True
      Me.rbEvent.ForeColor = System.Drawing.SystemColors.Highlight
      Me.HelpProvider1.SetHelpKeyword(Me.rbEvent, "EasyLogger - Trigger method")
      Me.HelpProvider1.SetHelpNavigator(Me.rbEvent, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.rbEvent.Location = New System.Drawing.Point(431, 20)
      Me.rbEvent.Name = "rbEvent"
      Me.HelpProvider1.SetShowHelp(Me.rbEvent, True)
      Me.rbEvent.Size = New System.Drawing.Size(93, 17)
      Me.rbEvent.TabIndex = 1
      Me.rbEvent.TabStop = True
      Me.rbEvent.Text = "EVENT based"
      Me.rbEvent.UseVisualStyleBackColor = True
      '
      'rbTimer
      '
      Me.rbTimer.AutoSize = True
      Me.rbTimer.ForeColor = System.Drawing.SystemColors.Highlight
      Me.HelpProvider1.SetHelpKeyword(Me.rbTimer, "EasyLogger - Trigger method")
      Me.HelpProvider1.SetHelpNavigator(Me.rbTimer, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.HelpProvider1.SetHelpString(Me.rbTimer, "")
      Me.rbTimer.Location = New System.Drawing.Point(67, 20)
      Me.rbTimer.Name = "rbTimer"
      Me.HelpProvider1.SetShowHelp(Me.rbTimer, True)
      Me.rbTimer.Size = New System.Drawing.Size(83, 17)
      Me.rbTimer.TabIndex = 0
      Me.rbTimer.TabStop = True
      Me.rbTimer.Text = "TIME based"
      Me.rbTimer.UseVisualStyleBackColor = True
      '
      'ImageList1
      '
      Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
      Me.ImageList1.Images.SetKeyName(0, "edel.ico")
      Me.ImageList1.Images.SetKeyName(1, "edel_red.ico")
      '
      'grLogger
      '
      Me.grLogger.Controls.Add(Me.btStart)
      Me.grLogger.Controls.Add(Me.btStop)
      Me.HelpProvider1.SetHelpKeyword(Me.grLogger, "EasyLogger - Logging into the log file")
      Me.HelpProvider1.SetHelpNavigator(Me.grLogger, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.grLogger.Location = New System.Drawing.Point(16, 344)
      Me.grLogger.Name = "grLogger"
      Me.HelpProvider1.SetShowHelp(Me.grLogger, True)
      Me.grLogger.Size = New System.Drawing.Size(106, 58)
      Me.grLogger.TabIndex = 47
      Me.grLogger.TabStop = False
      Me.grLogger.Text = "Logger control"
      '
      'grLogFile
      '
      Me.grLogFile.Controls.Add(Me.lbLogFileName)
      Me.grLogFile.Controls.Add(Me.btClose)
      Me.grLogFile.Controls.Add(Me.btNew)
      Me.HelpProvider1.SetHelpKeyword(Me.grLogFile, "EasyLogger - Logging into the log file")
      Me.HelpProvider1.SetHelpNavigator(Me.grLogFile, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.grLogFile.Location = New System.Drawing.Point(165, 344)
      Me.grLogFile.Name = "grLogFile"
      Me.HelpProvider1.SetShowHelp(Me.grLogFile, True)
      Me.grLogFile.Size = New System.Drawing.Size(512, 57)
      Me.grLogFile.TabIndex = 48
      Me.grLogFile.TabStop = False
      Me.grLogFile.Text = "Logfile"
      '
      'lbLogFileName
      '
      Me.lbLogFileName.AutoSize = True
      Me.lbLogFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lbLogFileName.Location = New System.Drawing.Point(108, 25)
      Me.lbLogFileName.Name = "lbLogFileName"
      Me.lbLogFileName.Size = New System.Drawing.Size(11, 13)
      Me.lbLogFileName.TabIndex = 46
      Me.lbLogFileName.Text = "."
      '
      'btClose
      '
      Me.btClose.Enabled = False
      Me.HelpProvider1.SetHelpKeyword(Me.btClose, "EasyLogger - Logging into the log file")
      Me.HelpProvider1.SetHelpNavigator(Me.btClose, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.btClose.Location = New System.Drawing.Point(54, 19)
      Me.btClose.Name = "btClose"
      Me.HelpProvider1.SetShowHelp(Me.btClose, True)
      Me.btClose.Size = New System.Drawing.Size(42, 25)
      Me.btClose.TabIndex = 45
      Me.btClose.Text = "Close"
      Me.btClose.UseVisualStyleBackColor = True
      '
      'Timer2
      '
      Me.Timer2.Enabled = True
      '
      'HelpProvider1
      '
      Me.HelpProvider1.HelpNamespace = ""
      '
      'EasyLogger
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(747, 548)
      Me.Controls.Add(Me.grLogFile)
      Me.Controls.Add(Me.grLogger)
      Me.Controls.Add(Me.grTrigger)
      Me.Controls.Add(Me.StatusStrip1)
      Me.Controls.Add(Me.cb_val8)
      Me.Controls.Add(Me.cb_val9)
      Me.Controls.Add(Me.cb_val10)
      Me.Controls.Add(Me.cb_ty8)
      Me.Controls.Add(Me.cb_ty10)
      Me.Controls.Add(Me.cb_ty9)
      Me.Controls.Add(Me.cb_V8)
      Me.Controls.Add(Me.cb_V9)
      Me.Controls.Add(Me.cb_V10)
      Me.Controls.Add(Me.cb_val7)
      Me.Controls.Add(Me.cb_ty7)
      Me.Controls.Add(Me.cb_V7)
      Me.Controls.Add(Me.cb_ty6)
      Me.Controls.Add(Me.cb_val6)
      Me.Controls.Add(Me.cb_V6)
      Me.Controls.Add(Me.cb_val3)
      Me.Controls.Add(Me.cb_val4)
      Me.Controls.Add(Me.cb_val5)
      Me.Controls.Add(Me.cb_ty3)
      Me.Controls.Add(Me.cb_ty5)
      Me.Controls.Add(Me.cb_ty4)
      Me.Controls.Add(Me.cb_V3)
      Me.Controls.Add(Me.cb_V4)
      Me.Controls.Add(Me.cb_V5)
      Me.Controls.Add(Me.cb_val2)
      Me.Controls.Add(Me.cb_ty2)
      Me.Controls.Add(Me.cb_V2)
      Me.Controls.Add(Me.cb_ty1)
      Me.Controls.Add(Me.cb_val1)
      Me.Controls.Add(Me.cb_V1)
      Me.Controls.Add(Me.Label3)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.Label1)
      Me.HelpProvider1.SetHelpKeyword(Me, "EasyLogger")
      Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
      Me.HelpProvider1.SetHelpString(Me, "")
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "EasyLogger"
      Me.HelpProvider1.SetShowHelp(Me, True)
      Me.Text = "beWise - EasyLogger"
      Me.StatusStrip1.ResumeLayout(False)
      Me.StatusStrip1.PerformLayout()
      CType(Me.tbSlider, System.ComponentModel.ISupportInitialize).EndInit()
      Me.grTrigger.ResumeLayout(False)
      Me.grTrigger.PerformLayout()
      Me.grLogger.ResumeLayout(False)
      Me.grLogFile.ResumeLayout(False)
      Me.grLogFile.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents Timer1 As System.Windows.Forms.Timer
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents cb_ty1 As System.Windows.Forms.Label
   Friend WithEvents cb_val1 As System.Windows.Forms.Label
   Friend WithEvents cb_V1 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_V2 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_ty2 As System.Windows.Forms.Label
   Friend WithEvents cb_val2 As System.Windows.Forms.Label
   Friend WithEvents cb_V5 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_V4 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_V3 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_ty4 As System.Windows.Forms.Label
   Friend WithEvents cb_ty5 As System.Windows.Forms.Label
   Friend WithEvents cb_ty3 As System.Windows.Forms.Label
   Friend WithEvents cb_val5 As System.Windows.Forms.Label
   Friend WithEvents cb_val4 As System.Windows.Forms.Label
   Friend WithEvents cb_val3 As System.Windows.Forms.Label
   Friend WithEvents cb_val8 As System.Windows.Forms.Label
   Friend WithEvents cb_val9 As System.Windows.Forms.Label
   Friend WithEvents cb_val10 As System.Windows.Forms.Label
   Friend WithEvents cb_ty8 As System.Windows.Forms.Label
   Friend WithEvents cb_ty10 As System.Windows.Forms.Label
   Friend WithEvents cb_ty9 As System.Windows.Forms.Label
   Friend WithEvents cb_V8 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_V9 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_V10 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_val7 As System.Windows.Forms.Label
   Friend WithEvents cb_ty7 As System.Windows.Forms.Label
   Friend WithEvents cb_V7 As System.Windows.Forms.ComboBox
   Friend WithEvents cb_ty6 As System.Windows.Forms.Label
   Friend WithEvents cb_val6 As System.Windows.Forms.Label
   Friend WithEvents cb_V6 As System.Windows.Forms.ComboBox
   Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
   Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents tbSlider As System.Windows.Forms.TrackBar
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
   Friend WithEvents lbFrequ As System.Windows.Forms.Label
   Friend WithEvents btStart As System.Windows.Forms.Button
   Friend WithEvents btStop As System.Windows.Forms.Button
   Friend WithEvents btNew As System.Windows.Forms.Button
   Friend WithEvents grTrigger As System.Windows.Forms.GroupBox
   Friend WithEvents rbEvent As System.Windows.Forms.RadioButton
   Friend WithEvents rbTimer As System.Windows.Forms.RadioButton
   Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents cbEvent As System.Windows.Forms.ComboBox
   Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
   Friend WithEvents TriggerVal As System.Windows.Forms.Label
   Friend WithEvents TriggerType As System.Windows.Forms.Label
   Friend WithEvents grLogger As System.Windows.Forms.GroupBox
   Friend WithEvents grLogFile As System.Windows.Forms.GroupBox
   Friend WithEvents btClose As System.Windows.Forms.Button
   Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
   Friend WithEvents lbLogFileName As System.Windows.Forms.Label
   Friend WithEvents Timer2 As System.Windows.Forms.Timer
   Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider


End Class
