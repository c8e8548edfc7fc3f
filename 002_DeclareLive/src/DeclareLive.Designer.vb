<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeclareLive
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeclareLive))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cb_ty1 = New System.Windows.Forms.Label()
        Me.cb_val1 = New System.Windows.Forms.Label()
        Me.cb_V1 = New System.Windows.Forms.ComboBox()
        Me.cb_V2 = New System.Windows.Forms.ComboBox()
        Me.cb_ty2 = New System.Windows.Forms.Label()
        Me.cb_val2 = New System.Windows.Forms.Label()
        Me.cb_V5 = New System.Windows.Forms.ComboBox()
        Me.cb_V4 = New System.Windows.Forms.ComboBox()
        Me.cb_V3 = New System.Windows.Forms.ComboBox()
        Me.cb_ty4 = New System.Windows.Forms.Label()
        Me.cb_ty5 = New System.Windows.Forms.Label()
        Me.cb_ty3 = New System.Windows.Forms.Label()
        Me.cb_val5 = New System.Windows.Forms.Label()
        Me.cb_val4 = New System.Windows.Forms.Label()
        Me.cb_val3 = New System.Windows.Forms.Label()
        Me.cb_val8 = New System.Windows.Forms.Label()
        Me.cb_val9 = New System.Windows.Forms.Label()
        Me.cb_val10 = New System.Windows.Forms.Label()
        Me.cb_ty8 = New System.Windows.Forms.Label()
        Me.cb_ty10 = New System.Windows.Forms.Label()
        Me.cb_ty9 = New System.Windows.Forms.Label()
        Me.cb_V8 = New System.Windows.Forms.ComboBox()
        Me.cb_V9 = New System.Windows.Forms.ComboBox()
        Me.cb_V10 = New System.Windows.Forms.ComboBox()
        Me.cb_val7 = New System.Windows.Forms.Label()
        Me.cb_ty7 = New System.Windows.Forms.Label()
        Me.cb_V7 = New System.Windows.Forms.ComboBox()
        Me.cb_ty6 = New System.Windows.Forms.Label()
        Me.cb_val6 = New System.Windows.Forms.Label()
        Me.cb_V6 = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.cb_S1 = New System.Windows.Forms.TextBox()
        Me.cb_S2 = New System.Windows.Forms.TextBox()
        Me.cb_S3 = New System.Windows.Forms.TextBox()
        Me.cb_S4 = New System.Windows.Forms.TextBox()
        Me.cb_S5 = New System.Windows.Forms.TextBox()
        Me.cb_S6 = New System.Windows.Forms.TextBox()
        Me.cb_S7 = New System.Windows.Forms.TextBox()
        Me.cb_S8 = New System.Windows.Forms.TextBox()
        Me.cb_S9 = New System.Windows.Forms.TextBox()
        Me.cb_S10 = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btSet = New System.Windows.Forms.Button()
        Me.gbVarManager = New System.Windows.Forms.GroupBox()
        Me.cbType = New System.Windows.Forms.ComboBox()
        Me.lbType = New System.Windows.Forms.Label()
        Me.txSet = New System.Windows.Forms.TextBox()
        Me.txRef = New System.Windows.Forms.TextBox()
        Me.txRes = New System.Windows.Forms.TextBox()
        Me.txMin = New System.Windows.Forms.TextBox()
        Me.txMax = New System.Windows.Forms.TextBox()
        Me.txDesc = New System.Windows.Forms.TextBox()
        Me.btDelete = New System.Windows.Forms.Button()
        Me.btCreate = New System.Windows.Forms.Button()
        Me.btUpd = New System.Windows.Forms.Button()
        Me.lbRes = New System.Windows.Forms.Label()
        Me.lbRef = New System.Windows.Forms.Label()
        Me.lbSet = New System.Windows.Forms.Label()
        Me.lbMin = New System.Windows.Forms.Label()
        Me.lbMax = New System.Windows.Forms.Label()
        Me.lbDesc = New System.Windows.Forms.Label()
        Me.cbVariable = New System.Windows.Forms.ComboBox()
        Me.ErrorProvider2 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.StatusStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVarManager.SuspendLayout()
        CType(Me.ErrorProvider2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "beWise variable name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(459, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "value"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(240, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "type"
        '
        'cb_ty1
        '
        Me.cb_ty1.AutoSize = True
        Me.cb_ty1.Location = New System.Drawing.Point(240, 58)
        Me.cb_ty1.Name = "cb_ty1"
        Me.cb_ty1.Size = New System.Drawing.Size(13, 13)
        Me.cb_ty1.TabIndex = 9
        Me.cb_ty1.Text = "- "
        '
        'cb_val1
        '
        Me.cb_val1.AutoSize = True
        Me.cb_val1.Location = New System.Drawing.Point(459, 58)
        Me.cb_val1.Name = "cb_val1"
        Me.cb_val1.Size = New System.Drawing.Size(34, 13)
        Me.cb_val1.TabIndex = 8
        Me.cb_val1.Tag = "        "
        Me.cb_val1.Text = "-        "
        '
        'cb_V1
        '
        Me.cb_V1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V1.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V1, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V1, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.cb_V1, "")
        Me.cb_V1.Location = New System.Drawing.Point(16, 55)
        Me.cb_V1.Name = "cb_V1"
        Me.HelpProvider1.SetShowHelp(Me.cb_V1, True)
        Me.cb_V1.Size = New System.Drawing.Size(211, 21)
        Me.cb_V1.TabIndex = 1
        '
        'cb_V2
        '
        Me.cb_V2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V2.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V2, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V2, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V2.Location = New System.Drawing.Point(16, 82)
        Me.cb_V2.Name = "cb_V2"
        Me.HelpProvider1.SetShowHelp(Me.cb_V2, True)
        Me.cb_V2.Size = New System.Drawing.Size(211, 21)
        Me.cb_V2.TabIndex = 2
        '
        'cb_ty2
        '
        Me.cb_ty2.AutoSize = True
        Me.cb_ty2.Location = New System.Drawing.Point(240, 85)
        Me.cb_ty2.Name = "cb_ty2"
        Me.cb_ty2.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty2.TabIndex = 11
        Me.cb_ty2.Text = "-"
        '
        'cb_val2
        '
        Me.cb_val2.AutoSize = True
        Me.cb_val2.Location = New System.Drawing.Point(459, 85)
        Me.cb_val2.Name = "cb_val2"
        Me.cb_val2.Size = New System.Drawing.Size(28, 13)
        Me.cb_val2.TabIndex = 12
        Me.cb_val2.Tag = "        "
        Me.cb_val2.Text = "-      "
        '
        'cb_V5
        '
        Me.cb_V5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V5.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V5, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V5, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V5.Location = New System.Drawing.Point(16, 163)
        Me.cb_V5.Name = "cb_V5"
        Me.HelpProvider1.SetShowHelp(Me.cb_V5, True)
        Me.cb_V5.Size = New System.Drawing.Size(211, 21)
        Me.cb_V5.TabIndex = 5
        '
        'cb_V4
        '
        Me.cb_V4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V4.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V4, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V4, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V4.Location = New System.Drawing.Point(16, 136)
        Me.cb_V4.Name = "cb_V4"
        Me.HelpProvider1.SetShowHelp(Me.cb_V4, True)
        Me.cb_V4.Size = New System.Drawing.Size(211, 21)
        Me.cb_V4.TabIndex = 4
        '
        'cb_V3
        '
        Me.cb_V3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V3.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V3, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V3, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V3.Location = New System.Drawing.Point(16, 109)
        Me.cb_V3.Name = "cb_V3"
        Me.HelpProvider1.SetShowHelp(Me.cb_V3, True)
        Me.cb_V3.Size = New System.Drawing.Size(211, 21)
        Me.cb_V3.TabIndex = 3
        '
        'cb_ty4
        '
        Me.cb_ty4.AutoSize = True
        Me.cb_ty4.Location = New System.Drawing.Point(240, 139)
        Me.cb_ty4.Name = "cb_ty4"
        Me.cb_ty4.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty4.TabIndex = 16
        Me.cb_ty4.Text = "-"
        '
        'cb_ty5
        '
        Me.cb_ty5.AutoSize = True
        Me.cb_ty5.Location = New System.Drawing.Point(240, 166)
        Me.cb_ty5.Name = "cb_ty5"
        Me.cb_ty5.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty5.TabIndex = 17
        Me.cb_ty5.Text = "-"
        '
        'cb_ty3
        '
        Me.cb_ty3.AutoSize = True
        Me.cb_ty3.Location = New System.Drawing.Point(240, 112)
        Me.cb_ty3.Name = "cb_ty3"
        Me.cb_ty3.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty3.TabIndex = 18
        Me.cb_ty3.Text = "-"
        '
        'cb_val5
        '
        Me.cb_val5.AutoSize = True
        Me.cb_val5.Location = New System.Drawing.Point(459, 166)
        Me.cb_val5.Name = "cb_val5"
        Me.cb_val5.Size = New System.Drawing.Size(19, 13)
        Me.cb_val5.TabIndex = 19
        Me.cb_val5.Tag = "        "
        Me.cb_val5.Text = "-   "
        '
        'cb_val4
        '
        Me.cb_val4.AutoSize = True
        Me.cb_val4.Location = New System.Drawing.Point(459, 139)
        Me.cb_val4.Name = "cb_val4"
        Me.cb_val4.Size = New System.Drawing.Size(28, 13)
        Me.cb_val4.TabIndex = 20
        Me.cb_val4.Tag = "        "
        Me.cb_val4.Text = "-      "
        '
        'cb_val3
        '
        Me.cb_val3.AutoSize = True
        Me.cb_val3.Location = New System.Drawing.Point(459, 112)
        Me.cb_val3.Name = "cb_val3"
        Me.cb_val3.Size = New System.Drawing.Size(25, 13)
        Me.cb_val3.TabIndex = 21
        Me.cb_val3.Tag = "        "
        Me.cb_val3.Text = "-     "
        '
        'cb_val8
        '
        Me.cb_val8.AutoSize = True
        Me.cb_val8.Location = New System.Drawing.Point(459, 247)
        Me.cb_val8.Name = "cb_val8"
        Me.cb_val8.Size = New System.Drawing.Size(25, 13)
        Me.cb_val8.TabIndex = 36
        Me.cb_val8.Tag = "        "
        Me.cb_val8.Text = "-     "
        '
        'cb_val9
        '
        Me.cb_val9.AutoSize = True
        Me.cb_val9.Location = New System.Drawing.Point(459, 274)
        Me.cb_val9.Name = "cb_val9"
        Me.cb_val9.Size = New System.Drawing.Size(28, 13)
        Me.cb_val9.TabIndex = 35
        Me.cb_val9.Tag = "        "
        Me.cb_val9.Text = "-      "
        '
        'cb_val10
        '
        Me.cb_val10.AutoSize = True
        Me.cb_val10.Location = New System.Drawing.Point(459, 301)
        Me.cb_val10.Name = "cb_val10"
        Me.cb_val10.Size = New System.Drawing.Size(10, 13)
        Me.cb_val10.TabIndex = 34
        Me.cb_val10.Tag = "        "
        Me.cb_val10.Text = "-"
        '
        'cb_ty8
        '
        Me.cb_ty8.AutoSize = True
        Me.cb_ty8.Location = New System.Drawing.Point(240, 247)
        Me.cb_ty8.Name = "cb_ty8"
        Me.cb_ty8.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty8.TabIndex = 33
        Me.cb_ty8.Text = "-"
        '
        'cb_ty10
        '
        Me.cb_ty10.AutoSize = True
        Me.cb_ty10.Location = New System.Drawing.Point(240, 301)
        Me.cb_ty10.Name = "cb_ty10"
        Me.cb_ty10.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty10.TabIndex = 32
        Me.cb_ty10.Text = "-"
        '
        'cb_ty9
        '
        Me.cb_ty9.AutoSize = True
        Me.cb_ty9.Location = New System.Drawing.Point(240, 274)
        Me.cb_ty9.Name = "cb_ty9"
        Me.cb_ty9.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty9.TabIndex = 31
        Me.cb_ty9.Text = "-"
        '
        'cb_V8
        '
        Me.cb_V8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V8.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V8, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V8, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V8.Location = New System.Drawing.Point(16, 244)
        Me.cb_V8.Name = "cb_V8"
        Me.HelpProvider1.SetShowHelp(Me.cb_V8, True)
        Me.cb_V8.Size = New System.Drawing.Size(211, 21)
        Me.cb_V8.TabIndex = 8
        '
        'cb_V9
        '
        Me.cb_V9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V9.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V9, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V9, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V9.Location = New System.Drawing.Point(16, 271)
        Me.cb_V9.Name = "cb_V9"
        Me.HelpProvider1.SetShowHelp(Me.cb_V9, True)
        Me.cb_V9.Size = New System.Drawing.Size(211, 21)
        Me.cb_V9.TabIndex = 9
        '
        'cb_V10
        '
        Me.cb_V10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V10.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V10, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V10, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V10.Location = New System.Drawing.Point(16, 298)
        Me.cb_V10.Name = "cb_V10"
        Me.HelpProvider1.SetShowHelp(Me.cb_V10, True)
        Me.cb_V10.Size = New System.Drawing.Size(211, 21)
        Me.cb_V10.TabIndex = 10
        '
        'cb_val7
        '
        Me.cb_val7.AutoSize = True
        Me.cb_val7.Location = New System.Drawing.Point(459, 220)
        Me.cb_val7.Name = "cb_val7"
        Me.cb_val7.Size = New System.Drawing.Size(28, 13)
        Me.cb_val7.TabIndex = 27
        Me.cb_val7.Tag = "        "
        Me.cb_val7.Text = "-      "
        '
        'cb_ty7
        '
        Me.cb_ty7.AutoSize = True
        Me.cb_ty7.Location = New System.Drawing.Point(240, 220)
        Me.cb_ty7.Name = "cb_ty7"
        Me.cb_ty7.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty7.TabIndex = 26
        Me.cb_ty7.Text = "-"
        '
        'cb_V7
        '
        Me.cb_V7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V7.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V7, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V7, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V7.Location = New System.Drawing.Point(16, 217)
        Me.cb_V7.Name = "cb_V7"
        Me.HelpProvider1.SetShowHelp(Me.cb_V7, True)
        Me.cb_V7.Size = New System.Drawing.Size(211, 21)
        Me.cb_V7.TabIndex = 7
        '
        'cb_ty6
        '
        Me.cb_ty6.AutoSize = True
        Me.cb_ty6.Location = New System.Drawing.Point(240, 193)
        Me.cb_ty6.Name = "cb_ty6"
        Me.cb_ty6.Size = New System.Drawing.Size(10, 13)
        Me.cb_ty6.TabIndex = 24
        Me.cb_ty6.Text = "-"
        '
        'cb_val6
        '
        Me.cb_val6.AutoSize = True
        Me.cb_val6.Location = New System.Drawing.Point(459, 193)
        Me.cb_val6.Name = "cb_val6"
        Me.cb_val6.Size = New System.Drawing.Size(10, 13)
        Me.cb_val6.TabIndex = 23
        Me.cb_val6.Tag = "        "
        Me.cb_val6.Text = "-"
        '
        'cb_V6
        '
        Me.cb_V6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_V6.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cb_V6, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_V6, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_V6.Location = New System.Drawing.Point(16, 190)
        Me.cb_V6.Name = "cb_V6"
        Me.HelpProvider1.SetShowHelp(Me.cb_V6, True)
        Me.cb_V6.Size = New System.Drawing.Size(211, 21)
        Me.cb_V6.TabIndex = 6
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 478)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(667, 22)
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
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(123, 17)
        Me.ToolStripStatusLabel5.Spring = True
        Me.ToolStripStatusLabel5.ToolTipText = "Indicator will go ON/OFF every time values are refreshed"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.IsLink = True
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(123, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.Text = "Go Landevex"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'cb_S1
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S1, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S1, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S1.Location = New System.Drawing.Point(336, 55)
        Me.cb_S1.Name = "cb_S1"
        Me.HelpProvider1.SetShowHelp(Me.cb_S1, True)
        Me.cb_S1.Size = New System.Drawing.Size(95, 20)
        Me.cb_S1.TabIndex = 11
        '
        'cb_S2
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S2, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S2, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S2.Location = New System.Drawing.Point(336, 82)
        Me.cb_S2.Name = "cb_S2"
        Me.HelpProvider1.SetShowHelp(Me.cb_S2, True)
        Me.cb_S2.Size = New System.Drawing.Size(95, 20)
        Me.cb_S2.TabIndex = 12
        '
        'cb_S3
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S3, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S3, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S3.Location = New System.Drawing.Point(336, 109)
        Me.cb_S3.Name = "cb_S3"
        Me.HelpProvider1.SetShowHelp(Me.cb_S3, True)
        Me.cb_S3.Size = New System.Drawing.Size(95, 20)
        Me.cb_S3.TabIndex = 13
        '
        'cb_S4
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S4, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S4, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S4.Location = New System.Drawing.Point(336, 136)
        Me.cb_S4.Name = "cb_S4"
        Me.HelpProvider1.SetShowHelp(Me.cb_S4, True)
        Me.cb_S4.Size = New System.Drawing.Size(95, 20)
        Me.cb_S4.TabIndex = 14
        '
        'cb_S5
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S5, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S5, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S5.Location = New System.Drawing.Point(336, 163)
        Me.cb_S5.Name = "cb_S5"
        Me.HelpProvider1.SetShowHelp(Me.cb_S5, True)
        Me.cb_S5.Size = New System.Drawing.Size(95, 20)
        Me.cb_S5.TabIndex = 15
        '
        'cb_S6
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S6, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S6, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S6.Location = New System.Drawing.Point(336, 190)
        Me.cb_S6.Name = "cb_S6"
        Me.HelpProvider1.SetShowHelp(Me.cb_S6, True)
        Me.cb_S6.Size = New System.Drawing.Size(95, 20)
        Me.cb_S6.TabIndex = 16
        '
        'cb_S7
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S7, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S7, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S7.Location = New System.Drawing.Point(336, 217)
        Me.cb_S7.Name = "cb_S7"
        Me.HelpProvider1.SetShowHelp(Me.cb_S7, True)
        Me.cb_S7.Size = New System.Drawing.Size(95, 20)
        Me.cb_S7.TabIndex = 17
        '
        'cb_S8
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S8, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S8, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S8.Location = New System.Drawing.Point(336, 244)
        Me.cb_S8.Name = "cb_S8"
        Me.HelpProvider1.SetShowHelp(Me.cb_S8, True)
        Me.cb_S8.Size = New System.Drawing.Size(95, 20)
        Me.cb_S8.TabIndex = 18
        '
        'cb_S9
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S9, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S9, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S9.Location = New System.Drawing.Point(336, 271)
        Me.cb_S9.Name = "cb_S9"
        Me.HelpProvider1.SetShowHelp(Me.cb_S9, True)
        Me.cb_S9.Size = New System.Drawing.Size(95, 20)
        Me.cb_S9.TabIndex = 19
        '
        'cb_S10
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cb_S10, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.cb_S10, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cb_S10.Location = New System.Drawing.Point(336, 298)
        Me.cb_S10.Name = "cb_S10"
        Me.HelpProvider1.SetShowHelp(Me.cb_S10, True)
        Me.cb_S10.Size = New System.Drawing.Size(95, 20)
        Me.cb_S10.TabIndex = 20
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btSet
        '
        Me.HelpProvider1.SetHelpKeyword(Me.btSet, "DeclareLive - Watching and changing values of beWISE variables")
        Me.HelpProvider1.SetHelpNavigator(Me.btSet, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btSet.Location = New System.Drawing.Point(336, 19)
        Me.btSet.Name = "btSet"
        Me.HelpProvider1.SetShowHelp(Me.btSet, True)
        Me.btSet.Size = New System.Drawing.Size(93, 24)
        Me.btSet.TabIndex = 49
        Me.btSet.Text = "set values"
        Me.btSet.UseVisualStyleBackColor = True
        '
        'gbVarManager
        '
        Me.gbVarManager.Controls.Add(Me.cbType)
        Me.gbVarManager.Controls.Add(Me.lbType)
        Me.gbVarManager.Controls.Add(Me.txSet)
        Me.gbVarManager.Controls.Add(Me.txRef)
        Me.gbVarManager.Controls.Add(Me.txRes)
        Me.gbVarManager.Controls.Add(Me.txMin)
        Me.gbVarManager.Controls.Add(Me.txMax)
        Me.gbVarManager.Controls.Add(Me.txDesc)
        Me.gbVarManager.Controls.Add(Me.btDelete)
        Me.gbVarManager.Controls.Add(Me.btCreate)
        Me.gbVarManager.Controls.Add(Me.btUpd)
        Me.gbVarManager.Controls.Add(Me.lbRes)
        Me.gbVarManager.Controls.Add(Me.lbRef)
        Me.gbVarManager.Controls.Add(Me.lbSet)
        Me.gbVarManager.Controls.Add(Me.lbMin)
        Me.gbVarManager.Controls.Add(Me.lbMax)
        Me.gbVarManager.Controls.Add(Me.lbDesc)
        Me.gbVarManager.Controls.Add(Me.cbVariable)
        Me.HelpProvider1.SetHelpKeyword(Me.gbVarManager, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.gbVarManager, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.gbVarManager.Location = New System.Drawing.Point(12, 343)
        Me.gbVarManager.Name = "gbVarManager"
        Me.HelpProvider1.SetShowHelp(Me.gbVarManager, True)
        Me.gbVarManager.Size = New System.Drawing.Size(642, 130)
        Me.gbVarManager.TabIndex = 50
        Me.gbVarManager.TabStop = False
        Me.gbVarManager.Text = "beWISE variable manager"
        '
        'cbType
        '
        Me.cbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbType.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cbType, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.cbType, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cbType.Items.AddRange(New Object() {"INTEGER", "DOUBLE", "STRING"})
        Me.cbType.Location = New System.Drawing.Point(324, 23)
        Me.cbType.Name = "cbType"
        Me.HelpProvider1.SetShowHelp(Me.cbType, True)
        Me.cbType.Size = New System.Drawing.Size(95, 21)
        Me.cbType.TabIndex = 22
        '
        'lbType
        '
        Me.lbType.AutoSize = True
        Me.lbType.Location = New System.Drawing.Point(246, 26)
        Me.lbType.Name = "lbType"
        Me.lbType.Size = New System.Drawing.Size(31, 13)
        Me.lbType.TabIndex = 52
        Me.lbType.Text = "Type"
        '
        'txSet
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txSet, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.txSet, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txSet.Location = New System.Drawing.Point(519, 22)
        Me.txSet.MaxLength = 256
        Me.txSet.Name = "txSet"
        Me.HelpProvider1.SetShowHelp(Me.txSet, True)
        Me.txSet.Size = New System.Drawing.Size(95, 20)
        Me.txSet.TabIndex = 23
        '
        'txRef
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txRef, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.txRef, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txRef.Location = New System.Drawing.Point(519, 70)
        Me.txRef.MaxLength = 5
        Me.txRef.Name = "txRef"
        Me.HelpProvider1.SetShowHelp(Me.txRef, True)
        Me.txRef.Size = New System.Drawing.Size(95, 20)
        Me.txRef.TabIndex = 27
        '
        'txRes
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txRes, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.txRes, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txRes.Location = New System.Drawing.Point(519, 92)
        Me.txRes.MaxLength = 5
        Me.txRes.Name = "txRes"
        Me.HelpProvider1.SetShowHelp(Me.txRes, True)
        Me.txRes.Size = New System.Drawing.Size(95, 20)
        Me.txRes.TabIndex = 28
        '
        'txMin
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txMin, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.txMin, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txMin.Location = New System.Drawing.Point(324, 92)
        Me.txMin.Name = "txMin"
        Me.HelpProvider1.SetShowHelp(Me.txMin, True)
        Me.txMin.Size = New System.Drawing.Size(95, 20)
        Me.txMin.TabIndex = 26
        '
        'txMax
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txMax, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.txMax, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txMax.Location = New System.Drawing.Point(324, 70)
        Me.txMax.Name = "txMax"
        Me.HelpProvider1.SetShowHelp(Me.txMax, True)
        Me.txMax.Size = New System.Drawing.Size(95, 20)
        Me.txMax.TabIndex = 25
        '
        'txDesc
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txDesc, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.txDesc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txDesc.Location = New System.Drawing.Point(324, 48)
        Me.txDesc.MaxLength = 256
        Me.txDesc.Name = "txDesc"
        Me.HelpProvider1.SetShowHelp(Me.txDesc, True)
        Me.txDesc.Size = New System.Drawing.Size(290, 20)
        Me.txDesc.TabIndex = 24
        '
        'btDelete
        '
        Me.HelpProvider1.SetHelpKeyword(Me.btDelete, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.btDelete, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btDelete.Location = New System.Drawing.Point(102, 91)
        Me.btDelete.Name = "btDelete"
        Me.HelpProvider1.SetShowHelp(Me.btDelete, True)
        Me.btDelete.Size = New System.Drawing.Size(73, 25)
        Me.btDelete.TabIndex = 39
        Me.btDelete.Text = "Delete"
        Me.btDelete.UseVisualStyleBackColor = True
        '
        'btCreate
        '
        Me.HelpProvider1.SetHelpKeyword(Me.btCreate, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.btCreate, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btCreate.Location = New System.Drawing.Point(23, 91)
        Me.btCreate.Name = "btCreate"
        Me.HelpProvider1.SetShowHelp(Me.btCreate, True)
        Me.btCreate.Size = New System.Drawing.Size(73, 25)
        Me.btCreate.TabIndex = 38
        Me.btCreate.Text = "Create"
        Me.btCreate.UseVisualStyleBackColor = True
        '
        'btUpd
        '
        Me.HelpProvider1.SetHelpKeyword(Me.btUpd, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.btUpd, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btUpd.Location = New System.Drawing.Point(102, 55)
        Me.btUpd.Name = "btUpd"
        Me.HelpProvider1.SetShowHelp(Me.btUpd, True)
        Me.btUpd.Size = New System.Drawing.Size(73, 25)
        Me.btUpd.TabIndex = 37
        Me.btUpd.Text = "Update info"
        Me.btUpd.UseVisualStyleBackColor = True
        '
        'lbRes
        '
        Me.lbRes.AutoSize = True
        Me.lbRes.Location = New System.Drawing.Point(433, 95)
        Me.lbRes.Name = "lbRes"
        Me.lbRes.Size = New System.Drawing.Size(57, 13)
        Me.lbRes.TabIndex = 35
        Me.lbRes.Text = "Resolution"
        '
        'lbRef
        '
        Me.lbRef.AutoSize = True
        Me.lbRef.Location = New System.Drawing.Point(433, 73)
        Me.lbRef.Name = "lbRef"
        Me.lbRef.Size = New System.Drawing.Size(65, 13)
        Me.lbRef.TabIndex = 34
        Me.lbRef.Text = "Refresh rate"
        '
        'lbSet
        '
        Me.lbSet.AutoSize = True
        Me.lbSet.Location = New System.Drawing.Point(433, 26)
        Me.lbSet.Name = "lbSet"
        Me.lbSet.Size = New System.Drawing.Size(52, 13)
        Me.lbSet.TabIndex = 33
        Me.lbSet.Text = "Set value"
        '
        'lbMin
        '
        Me.lbMin.AutoSize = True
        Me.lbMin.Location = New System.Drawing.Point(246, 95)
        Me.lbMin.Name = "lbMin"
        Me.lbMin.Size = New System.Drawing.Size(48, 13)
        Me.lbMin.TabIndex = 32
        Me.lbMin.Text = "Minimum"
        '
        'lbMax
        '
        Me.lbMax.AutoSize = True
        Me.lbMax.Location = New System.Drawing.Point(246, 73)
        Me.lbMax.Name = "lbMax"
        Me.lbMax.Size = New System.Drawing.Size(51, 13)
        Me.lbMax.TabIndex = 31
        Me.lbMax.Text = "Maximum"
        '
        'lbDesc
        '
        Me.lbDesc.AutoSize = True
        Me.lbDesc.Location = New System.Drawing.Point(246, 51)
        Me.lbDesc.Name = "lbDesc"
        Me.lbDesc.Size = New System.Drawing.Size(60, 13)
        Me.lbDesc.TabIndex = 30
        Me.lbDesc.Text = "Description"
        '
        'cbVariable
        '
        Me.cbVariable.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cbVariable, "DeclareLive – beWISE variable manager")
        Me.HelpProvider1.SetHelpNavigator(Me.cbVariable, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.cbVariable.Location = New System.Drawing.Point(4, 28)
        Me.cbVariable.MaxLength = 128
        Me.cbVariable.Name = "cbVariable"
        Me.HelpProvider1.SetShowHelp(Me.cbVariable, True)
        Me.cbVariable.Size = New System.Drawing.Size(211, 21)
        Me.cbVariable.TabIndex = 21
        '
        'ErrorProvider2
        '
        Me.ErrorProvider2.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider2.ContainerControl = Me
        '
        'DeclareLive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 500)
        Me.Controls.Add(Me.gbVarManager)
        Me.Controls.Add(Me.btSet)
        Me.Controls.Add(Me.cb_S10)
        Me.Controls.Add(Me.cb_S9)
        Me.Controls.Add(Me.cb_S8)
        Me.Controls.Add(Me.cb_S7)
        Me.Controls.Add(Me.cb_S6)
        Me.Controls.Add(Me.cb_S5)
        Me.Controls.Add(Me.cb_S4)
        Me.Controls.Add(Me.cb_S3)
        Me.Controls.Add(Me.cb_S2)
        Me.Controls.Add(Me.cb_S1)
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
        Me.HelpProvider1.SetHelpKeyword(Me, "DeclareLive")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DeclareLive"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "beWise - DeclareLive"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVarManager.ResumeLayout(False)
        Me.gbVarManager.PerformLayout()
        CType(Me.ErrorProvider2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cb_S1 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S2 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S3 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S4 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S5 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S6 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S7 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S8 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S9 As System.Windows.Forms.TextBox
    Friend WithEvents cb_S10 As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btSet As System.Windows.Forms.Button
    Friend WithEvents gbVarManager As System.Windows.Forms.GroupBox
    Friend WithEvents lbSet As System.Windows.Forms.Label
    Friend WithEvents lbMin As System.Windows.Forms.Label
    Friend WithEvents lbMax As System.Windows.Forms.Label
    Friend WithEvents lbDesc As System.Windows.Forms.Label
    Friend WithEvents cbVariable As System.Windows.Forms.ComboBox
    Friend WithEvents lbRes As System.Windows.Forms.Label
    Friend WithEvents lbRef As System.Windows.Forms.Label
    Friend WithEvents txMax As System.Windows.Forms.TextBox
    Friend WithEvents txDesc As System.Windows.Forms.TextBox
    Friend WithEvents btDelete As System.Windows.Forms.Button
    Friend WithEvents btCreate As System.Windows.Forms.Button
    Friend WithEvents btUpd As System.Windows.Forms.Button
    Friend WithEvents txSet As System.Windows.Forms.TextBox
    Friend WithEvents txRef As System.Windows.Forms.TextBox
    Friend WithEvents txRes As System.Windows.Forms.TextBox
    Friend WithEvents txMin As System.Windows.Forms.TextBox
    Friend WithEvents lbType As System.Windows.Forms.Label
    Friend WithEvents cbType As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorProvider2 As System.Windows.Forms.ErrorProvider

End Class
