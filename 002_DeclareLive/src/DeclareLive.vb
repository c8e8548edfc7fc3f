Imports beWISE
Imports beWISE.Functions
Imports beWISE.beWISE_Constants
Imports beWISE.Info


''' <summary>
''' Lets the user watch and set the values of up to ten runtime variables, and create, update or
''' delete a single variable. Each watch row is one combo box of names, a type label, a value label
''' and a set-value box, with its own listing object (T_cb1 to T_cb10). A row's combo sets that
''' object's filter, and the object's Changed event refreshes the row's labels. Set values are
''' validated for every row before any is written, and the writes go through the shared MyList
''' cursor. The variable manager group reuses MyList too, and it switches its Create, Update and
''' Delete buttons depending on whether the typed name exists.
''' </summary>
Public Class DeclareLive
    ''' <summary>
    ''' Gives the product id, name and version that the load handler checks and shows in the title.
    ''' </summary>
    Private beWiseInfo As New beWISE.Info
    ''' <summary>
    ''' Factory for new listing objects; every MyList and T_cb instance comes from New_obj_LIST.
    ''' </summary>
    Private Create As New beWISE.Functions
    ''' <summary>
    ''' Shared listing cursor used by the manager group, btSet_Click and the status timer. cb_init
    ''' and the dropdown handlers replace it with a new object, so each user of it sets Filter and
    ''' calls FindFirst again rather than relying on an earlier position.
    ''' </summary>
    Public MyList As beWISE.obj_LIST
    ''' <summary>
    ''' Counts variables as cb_init and cb_V_DropDown enumerate them; nothing in this class reads
    ''' it.
    ''' </summary>
    Public beWiseNoVariables As Long
    ''' <summary>
    ''' Copied into ToolStripStatusLabel5.Visible by form_init, so the refresh indicator stays
    ''' hidden unless this is True before the form loads.
    ''' </summary>
    Public ShowBlinker As Boolean = False

    ''' <summary>
    ''' Control arrays built at load from the designer controls. The loops use indices 1 to
    ''' cb_VmaxIndex, and KeyPressX reads cb_ty(index) with the index taken from the name's suffix,
    ''' so index n must hold the control whose name ends in n.
    ''' </summary>
    Public cb_V() As ComboBox, cb_ty() As Label, cb_val() As Label, cb_S() As TextBox
    ''' <summary>
    ''' Upper bound for all loops over the control arrays.
    ''' </summary>
    Public cb_VmaxIndex As Short

#Region " beWISE comboboxes "
    ''' <summary>
    ''' Declared WithEvents so each object's Changed event reaches its T_cbN_Changed handler. Each
    ''' watch row has its own listing object, so every row keeps its own filter.
    ''' </summary>
    Public WithEvents T_cb1 As beWISE.obj_LIST
    Public WithEvents T_cb2 As beWISE.obj_LIST
    Public WithEvents T_cb3 As beWISE.obj_LIST
    Public WithEvents T_cb4 As beWISE.obj_LIST
    Public WithEvents T_cb5 As beWISE.obj_LIST
    Public WithEvents T_cb6 As beWISE.obj_LIST
    Public WithEvents T_cb7 As beWISE.obj_LIST
    Public WithEvents T_cb8 As beWISE.obj_LIST
    Public WithEvents T_cb9 As beWISE.obj_LIST
    Public WithEvents T_cb10 As beWISE.obj_LIST
#End Region

#Region "INIT"


    ''' <summary>
    ''' Startup order matters: the control arrays must exist before cb_init and SetToolTip loop over
    ''' them. cb_init must assign MyList before form_init reads its counts. The T_cb objects must be
    ''' created before their filters are set.
    ''' </summary>
    Private Sub DeclareLive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyPath As String


        ' A product id below 3 shows the message, and End then stops the whole application before
        ' any further setup runs.
        If beWiseInfo.beWISE_ProductId < 3 Then
            Timer2.Enabled = False
            MsgBox("This tool cannot be used with the beWISE " & beWiseInfo.beWISE_ProductName & " Version")
            End
        End If

        'Set form text (beWISE Version)
        Me.Text = "beWISE " & beWiseInfo.beWISE_ProductName & " " & beWiseInfo.beWISE_Version & " - DeclareLive"

        ' The help file path is built from the ProgramFiles environment variable plus fixed
        ' subfolders, so it resolves only when the manual is installed there.
        MyPath = Environ("ProgramFiles") & "\Landevex"
        HelpProvider1.HelpNamespace = MyPath & "\Docu\beWISEToolsManual.chm"

        ' *** Load DeclareLive specific elements, init table sequences
        ' Put all controls in control arrays
        cb_V = ControlArrayUtils.getControlArray(Me, "cb_V", "")
        ' Same name-prefix lookup as cb_V; all four arrays must cover the same indices because the
        ' loops index them together.
        cb_S = ControlArrayUtils.getControlArray(Me, "cb_S", "")
        cb_ty = ControlArrayUtils.getControlArray(Me, "cb_ty", "")
        cb_val = ControlArrayUtils.getControlArray(Me, "cb_val", "")
        ' Taken from the cb_V controls only; the cb_S, cb_ty and cb_val arrays are assumed to
        ' reach the same index.
        cb_VmaxIndex = ControlArrayUtils.getControlArrayMaxIndex(Me, "cb_V", "")

        ' Create listing tables
        T_cb1 = Create.New_obj_LIST
        T_cb2 = Create.New_obj_LIST
        T_cb3 = Create.New_obj_LIST
        T_cb4 = Create.New_obj_LIST
        T_cb5 = Create.New_obj_LIST
        T_cb6 = Create.New_obj_LIST
        T_cb7 = Create.New_obj_LIST
        T_cb8 = Create.New_obj_LIST
        T_cb9 = Create.New_obj_LIST
        T_cb10 = Create.New_obj_LIST

        ' List all variables (complete table)
        T_cb1.Filter = "*"
        T_cb2.Filter = "*"
        T_cb3.Filter = "*"
        T_cb4.Filter = "*"
        T_cb5.Filter = "*"
        T_cb6.Filter = "*"
        T_cb7.Filter = "*"
        T_cb8.Filter = "*"
        T_cb9.Filter = "*"
        T_cb10.Filter = "*"


        ' Fills every watch combo and sets MyList, which form_init needs next.
        cb_init()


        form_init()

        SetToolTip()
        SetHelp()

        ' The manager starts in a neutral state: no action is enabled until cbVariable_TextChanged
        ' decides whether the typed name exists.
        btCreate.Enabled = False
        btDelete.Enabled = False
        btUpd.Enabled = False
        cbType.Text = "INTEGER"


    End Sub
#End Region

#Region "Manager"
    ''' <summary>
    ''' Rebuilds the name list each time the manager combo opens, so variables created or deleted
    ''' since the last time show up. It also replaces MyList with a fresh object.
    ''' </summary>
    Private Sub cbVariable_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVariable.DropDown
        ' Init list
        MyList = Create.New_obj_LIST
        MyList.Filter = ""

        cbVariable.Items.Clear()
        ' With an empty filter, as in cb_init, FindFirst and FindNext walk the variables until
        ' varIsValid turns False.
        If MyList.FindFirst() Then
            Do While MyList.varIsValid
                cbVariable.Items.Add(MyList.varName)
                MyList.FindNext()
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Runs on every keystroke in the manager combo. MyList must already be set, which cb_init does
    ''' at load.
    ''' </summary>
    Private Sub cbVariable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVariable.TextChanged
        Dim found As Boolean = False

        MyList.Filter = cbVariable.Text
        If MyList.FindFirst() Then
            Do While MyList.varIsValid
                ' The filter may return more than the exact name, so only an exact match fills the
                ' fields; that check decides between update mode and create mode.
                If MyList.varName = cbVariable.Text Then
                    ' The type number maps through Choose: 0 gives INTEGER, 2 gives DOUBLE and 4
                    ' gives STRING, and 1 or 3 give an empty string. For example, varType 2
                    ' becomes Choose(3, ...), which is "DOUBLE".
                    cbType.Text = Choose(MyList.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
                    txSet.Text = Convert.ToString(MyList.varValue, CultureInfo.InvariantCulture)
                    txDesc.Text = MyList.varDescription
                    txMax.Text = MyList.varMaxValue.ToString(CultureInfo.InvariantCulture)
                    txMin.Text = MyList.varMinValue.ToString(CultureInfo.InvariantCulture)
                    txRef.Text = MyList.varRefreshRate
                    txRes.Text = MyList.varResolution

                    ' An existing variable's type cannot be edited, so only Update and Delete are
                    ' offered.
                    cbType.Enabled = False
                    btCreate.Enabled = False
                    btDelete.Enabled = True
                    btUpd.Enabled = True
                    found = True
                End If
                MyList.FindNext()
            Loop
        End If

        If found = False Then
            cbType.Text = ""
            txSet.Text = ""
            txDesc.Text = ""
            txMax.Text = "0"
            txMin.Text = "0"
            txRef.Text = "0"
            txRes.Text = "0"

            cbType.Enabled = True
            btCreate.Enabled = True
            btDelete.Enabled = False
            btUpd.Enabled = False
        Else
            ' Reapplies the field limits for the loaded type. For STRING this also forces min and
            ' max back to "0", overwriting the values just loaded.
            TypeSpecific(cbType.Text)
        End If
    End Sub
    ''' <summary>
    ''' Validates the range, fills a default set value, runs the field checks, then creates the
    ''' variable and applies its properties. Only a successful SetProperties result switches the
    ''' buttons into update mode.
    ''' </summary>
    Private Sub btCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCreate.Click
        Dim ans As Boolean

        ErrorProvider2.Clear()

        If Val(txMin.Text) > Val(txMax.Text) Then
            ErrorProvider2.SetError(txMin, "Minimum must be less or equal than maximum.")
            Exit Sub
        End If

        ' A blank set value becomes 0 for numeric types; STRING keeps an empty value.
        If txSet.Text = "" And Not (cbType.Text = "STRING") Then txSet.Text = "0"

        ' And, not AndAlso, so all five checks run and every bad box gets its own error mark, not
        ' just the first.
        If Check1(txSet) And Check1(txMax) And Check1(txMin) And Check2(txRef) And Check2(txRes) Then
            Select Case cbType.Text
                Case "STRING"
                    MyList.Create(cbVariable.Text, enum_TYPES.PIW_STRING_VAR, txSet.Text)
                    ' STRING variables get 0 for both limits, because TypeSpecific disables those
                    ' boxes.
                    ans = MyList.SetProperties(txDesc.Text, Convert.ToInt32(txRef.Text), Convert.ToInt32(txRes.Text), 0, 0)

                Case "INTEGER"
                    MyList.Create(cbVariable.Text, enum_TYPES.PIW_INTEGER_VAR, Convert.ToInt32(txSet.Text))
                    ans = MyList.SetProperties(txDesc.Text, Convert.ToInt32(txRef.Text), Convert.ToInt32(txRes.Text), Convert.ToDouble(txMin.Text), Convert.ToDouble(txMax.Text))

                Case "DOUBLE"
                    MyList.Create(cbVariable.Text, enum_TYPES.PIW_DOUBLE_VAR, Convert.ToDouble(txSet.Text, CultureInfo.InvariantCulture))
                    ans = MyList.SetProperties(txDesc.Text, Convert.ToInt32(txRef.Text), Convert.ToInt32(txRes.Text), Convert.ToDouble(txMin.Text, CultureInfo.InvariantCulture), Convert.ToDouble(txMax.Text, CultureInfo.InvariantCulture))
            End Select
        End If

        ' ans is still False when a check failed or the type matched no case, so those paths also
        ' show this create error.
        If Not ans Then
            ErrorProvider2.SetError(cbVariable, "Problems with create.")
        Else
            ' After a successful create, the name now exists: the type is locked and Create is
            ' disabled so the same name is not created again.
            cbType.Enabled = False
            btCreate.Enabled = False
            btDelete.Enabled = True
            btUpd.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Deletes the variable of the typed name, passing over the others that the filter returns, and
    ''' returns the manager to create mode.
    ''' </summary>
    Private Sub btDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDelete.Click
        ' Because ans starts True, a name with no match shows no error and the buttons still
        ' switch back to create mode.
        Dim ans As Boolean = True

        ErrorProvider2.Clear()
        MyList.Filter = cbVariable.Text
        If MyList.FindFirst() Then
            Do While MyList.varIsValid AndAlso MyList.varName <> cbVariable.Text
                MyList.FindNext()
            Loop
            ans = MyList.DELETE()
        End If

        If Not ans Then
            ErrorProvider2.SetError(cbVariable, "Problems with delete.")
        Else
            cbType.Enabled = True
            btCreate.Enabled = True
            btDelete.Enabled = False
            btUpd.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the new value and properties to the variable of the typed name. It runs the same
    ''' range check and field checks as create, but leaves the button states as they are.
    ''' </summary>
    Private Sub btUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUpd.Click
        Dim ans As Boolean

        ErrorProvider2.Clear()
        If Val(txMin.Text) > Val(txMax.Text) Then
            ErrorProvider2.SetError(txMin, "Minimum must be less or equal than maximum.")
            Exit Sub
        End If
        MyList.Filter = cbVariable.Text
        If MyList.FindFirst() Then
            Do While MyList.varIsValid AndAlso MyList.varName <> cbVariable.Text
                MyList.FindNext()
            Loop
            If Check1(txSet) And Check1(txMax) And Check1(txMin) And Check2(txRef) And Check2(txRes) Then
                Select Case cbType.Text
                    Case "STRING"
                        ' varValue is assigned a value converted to match the chosen type, as
                        ' Create does, so an INTEGER variable receives an Int32 and not text.
                        MyList.varValue = txSet.Text
                        ans = MyList.SetProperties(txDesc.Text, Convert.ToInt32(txRef.Text), Convert.ToInt32(txRes.Text), 0, 0)
                    Case "INTEGER"
                        MyList.varValue = Convert.ToInt32(txSet.Text)
                        ans = MyList.SetProperties(txDesc.Text, Convert.ToInt32(txRef.Text), Convert.ToInt32(txRes.Text), Convert.ToDouble(txMin.Text), Convert.ToDouble(txMax.Text))
                    Case "DOUBLE"
                        MyList.varValue = Convert.ToDouble(txSet.Text, CultureInfo.InvariantCulture)
                        ans = MyList.SetProperties(txDesc.Text, Convert.ToInt32(txRef.Text), Convert.ToInt32(txRes.Text), Convert.ToDouble(txMin.Text, CultureInfo.InvariantCulture), Convert.ToDouble(txMax.Text, CultureInfo.InvariantCulture))
                End Select
            End If
        End If


        If Not ans Then
            ErrorProvider2.SetError(cbVariable, "Problems with update.")
        End If

    End Sub

    ''' <summary>
    ''' Sets the input rules for a type name. Any other text, such as an empty string, matches no
    ''' case and leaves the previous limits in place.
    ''' </summary>
    Private Sub TypeSpecific(ByVal type As String)
        Select Case type
            Case "STRING"
                txMax.Enabled = False
                txMin.Enabled = False
                txMax.Text = "0"
                txMin.Text = "0"
                txSet.MaxLength = 256
            Case "INTEGER"
                txMax.Enabled = True
                txMin.Enabled = True
                ' Nine digits is at most 999,999,999, below Int32's 2,147,483,647, so any accepted
                ' entry converts without overflow.
                txMax.MaxLength = 9
                txMin.MaxLength = 9
                txSet.MaxLength = 9
            Case "DOUBLE"
                txMax.Enabled = True
                txMin.Enabled = True
                txMax.MaxLength = 12
                txMin.MaxLength = 12
                txSet.MaxLength = 12
        End Select

    End Sub

    ''' <summary>
    ''' Keeps the field limits in step with the type, whether the user picks it or
    ''' cbVariable_TextChanged sets it.
    ''' </summary>
    Private Sub cbType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbType.TextChanged, cbType.SelectedIndexChanged
        TypeSpecific(cbType.Text)
    End Sub

    ''' <summary>
    ''' Filters typing in the value, min and max boxes by the current type. A rejected key is
    ''' replaced by a null character so it is not typed. No minus sign is accepted, and STRING
    ''' allows any key.
    ''' </summary>
    Private Sub KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txMax.KeyPress, txMin.KeyPress, txSet.KeyPress
        Dim MyKey As String

        MyKey = e.KeyChar
        Select Case cbType.Text
            Case "INTEGER"
                If (Not Char.IsDigit(MyKey) And e.KeyChar <> ChrW(Keys.Back)) Then
                    e.KeyChar = System.Convert.ToChar(0)
                End If
            Case "DOUBLE"
                ' Any number of dots gets through here; Check1 and beType catch text that does not
                ' parse.
                If (Not Char.IsDigit(MyKey) And e.KeyChar <> ChrW(Keys.Back) And MyKey <> ".") Then
                    e.KeyChar = System.Convert.ToChar(0)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Refresh rate and resolution accept only digits and Backspace, because Check2 converts them
    ''' with Convert.ToInt32.
    ''' </summary>
    Private Sub KeyPress2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txRef.KeyPress, txRes.KeyPress
        Dim MyKey As String

        MyKey = e.KeyChar
        If (Not Char.IsDigit(MyKey) And e.KeyChar <> ChrW(Keys.Back)) Then
            e.KeyChar = System.Convert.ToChar(0)
        End If
    End Sub
    ''' <summary>
    ''' Returns False and marks the box when its text does not convert to the manager's current
    ''' type. STRING always passes.
    ''' </summary>
    Private Function Check1(ByVal element As TextBox) As Boolean
        Check1 = True

        'Throws exceptions
        Select Case cbType.Text
            Case "STRING"
            Case "INTEGER"
                Dim myInt As Integer

                ' Classic VB error handling: a conversion failure jumps to NotInteger, so an empty or
                ' unparsable box ends up marked and returns False.
                On Error GoTo NotInteger
                myInt = Convert.ToInt32(element.Text)
                On Error Resume Next
                Exit Select
NotInteger:
                ErrorProvider2.SetError(element, "Value is not correct")
                Check1 = False
            Case "DOUBLE"
                Dim myDouble As Double

                On Error GoTo NotDouble
                myDouble = Convert.ToDouble(element.Text, CultureInfo.InvariantCulture)
                On Error Resume Next
                Exit Select
NotDouble:
                ErrorProvider2.SetError(element, "Value is not correct")
                Check1 = False

        End Select
        On Error Resume Next
    End Function
    ''' <summary>
    ''' Integer-only check for refresh rate and resolution. An empty box fails, because
    ''' Convert.ToInt32 cannot parse "".
    ''' </summary>
    Private Function Check2(ByVal element As TextBox) As Boolean
        Check2 = True

        'Throws exceptions
        Dim myInt As Integer

        On Error GoTo NotInteger
        myInt = Convert.ToInt32(element.Text)
        On Error Resume Next
        Exit Function
NotInteger:
        ErrorProvider2.SetError(element, "Value is not correct")
        Check2 = False
        On Error Resume Next
    End Function

#End Region


#Region "Values checked"

    ''' <summary>
    ''' Works out the row from the sender's name, then filters keys by that row's displayed type.
    ''' For example, "cb_S7" lowercases to start with "cb_s" at position 0, Substring(4) gives "7",
    ''' and cb_ty(7) decides.
    ''' </summary>
    Private Sub KeyPressX(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cb_S1.KeyPress, cb_S7.KeyPress, cb_S6.KeyPress, cb_S5.KeyPress, cb_S4.KeyPress, cb_S3.KeyPress, cb_S2.KeyPress, cb_S10.KeyPress, cb_S9.KeyPress, cb_S8.KeyPress
        Dim index As Int16
        Dim i As Int16 = CType(sender, TextBox).Name.ToLower.IndexOf("cb_s")
        Dim Code As String

        If i = 0 Then
            Code = CType(sender, TextBox).Name.Substring(4, CType(sender, TextBox).Name.Length - 4)
            If IsNumeric(Code) Then index = CType(Code, Int16)
        End If
        Dim MyKey As String

        MyKey = e.KeyChar
        Select Case cb_ty(index).Text
            Case "INTEGER"
                If (Not Char.IsDigit(MyKey) And e.KeyChar <> ChrW(Keys.Back)) Then
                    e.KeyChar = System.Convert.ToChar(0)
                End If
            Case "DOUBLE"
                If (Not Char.IsDigit(MyKey) And e.KeyChar <> ChrW(Keys.Back) And MyKey <> ".") Then
                    e.KeyChar = System.Convert.ToChar(0)
                End If
            ' A row whose type label is empty rejects every key.
            Case ""
                e.KeyChar = System.Convert.ToChar(0)
        End Select

    End Sub

    ''' <summary>
    ''' Runs a full check pass before any write, so if one row fails validation no variable is
    ''' changed.
    ''' </summary>
    Private Sub btSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSet.Click
        Dim ans As Boolean = True
        Dim type As String

        ErrorProvider1.Clear()


        'First make a check run to see if everything OK

        For i = 1 To cb_VmaxIndex
            ' Rows with an empty set box are skipped in both passes.
            If cb_S(i).Text <> "" Then
                If cb_V(i).Text = "" Then
                    ErrorProvider1.SetError(cb_S(i), "No beWISE variable name set")
                    ans = False
                Else
                    If cb_ty(i).Text <> "STRING" Then
                        ' Type check for non-string rows: the typed text must classify, through
                        ' beType, as the row's shown type; a whole number also serves a DOUBLE row.
                        type = beType(cb_S(i).Text)
                        If type <> cb_ty(i).Text And Not (type = "INTEGER" And cb_ty(i).Text = "DOUBLE") Then
                            ErrorProvider1.SetError(cb_S(i), "Not the same type as the beWISE variable {" & type & "}")
                            ans = False
                        End If
                    End If
                End If
            End If
        Next

        ' Perform action when all items OK
        If ans Then
            For i = 1 To cb_VmaxIndex
                If cb_S(i).Text <> "" Then

                    ' Uses the shared MyList, not the row's T_cb object, and writes only to the
                    ' variable of the row's name among those that the filter returns.
                    MyList.Filter = cb_V(i).Text
                    If MyList.FindFirst() Then
                        Do While MyList.varIsValid
                            ' The conversion follows the variable's own runtime type, not the type
                            ' label text.
                            If MyList.varName = cb_V(i).Text Then
                                Select Case MyList.varType
                                    Case enum_TYPES.PIW_DOUBLE_VAR
                                        MyList.varValue = Convert.ToDouble(cb_S(i).Text, CultureInfo.InvariantCulture)
                                    Case enum_TYPES.PIW_INTEGER_VAR
                                        MyList.varValue = Convert.ToInt32(cb_S(i).Text)
                                    Case enum_TYPES.PIW_STRING_VAR
                                        MyList.varValue = cb_S(i).Text
                                End Select
                            End If
                            MyList.FindNext()
                        Loop
                    End If

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds one watch combo's list when it opens. The row index comes from the name suffix, as
    ''' in KeyPressX, and is bounded by cb_VmaxIndex.
    ''' </summary>
    Private Sub cb_V_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V6.DropDown, cb_V3.DropDown, cb_V1.DropDown, cb_V10.DropDown, cb_V4.DropDown, cb_V9.DropDown, cb_V8.DropDown, cb_V7.DropDown, cb_V5.DropDown, cb_V2.DropDown
        Dim index As Int16
        Dim i As Int16 = CType(sender, ComboBox).Name.ToLower.IndexOf("cb_v")
        Dim Code As String

        If i = 0 Then
            Code = CType(sender, ComboBox).Name.Substring(4, CType(sender, ComboBox).Name.Length - 4)
            If IsNumeric(Code) Then
                index = CType(Code, Int16)
                If index <= cb_VmaxIndex Then
                    MyList = Create.New_obj_LIST
                    MyList.Filter = ""
                    If MyList.FindFirst() Then
                        cb_V(index).Items.Clear()
                        Do While MyList.varIsValid
                            beWiseNoVariables = beWiseNoVariables + 1
                            cb_V(index).Items.Add(MyList.varName)
                            MyList.FindNext()
                        Loop
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raised by the row's listing object. It reloads the value and type labels from the first
    ''' entry matching the row's filter, when that entry is the row's own variable.
    ''' </summary>
    Private Sub T_cb1_Changed() Handles T_cb1.Changed
        If T_cb1.FindFirst() AndAlso T_cb1.varName = cb_V1.Text Then
            cb_val1.Text = T_cb1.varValue
            cb_ty1.Text = Choose(T_cb1.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    ''' <summary>
    ''' Narrows the row's listing object to the chosen name, shows its type and value, and clears
    ''' the set box so a value typed for the earlier variable is not written to the new one. With no
    ''' match of the exact name, both labels show ".".
    ''' </summary>
    Private Sub cb_V1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V1.TextChanged, cb_V1.SelectedIndexChanged

        T_cb1.Filter = cb_V1.Text
        If T_cb1.FindFirst() AndAlso T_cb1.varName = cb_V1.Text Then
            cb_ty1.Text = Choose(T_cb1.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val1.Text = T_cb1.varValue
            cb_S1.Text = ""
        Else
            cb_ty1.Text = "."
            cb_val1.Text = "."
            cb_S1.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Row 2 counterpart of T_cb1_Changed.
    ''' </summary>
    Private Sub T_cb2_Changed() Handles T_cb2.Changed
        If T_cb2.FindFirst() AndAlso T_cb2.varName = cb_V2.Text Then
            cb_val2.Text = T_cb2.varValue
            cb_ty2.Text = Choose(T_cb2.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    ''' <summary>
    ''' Row 2 counterpart of cb_V1_TextChanged; the same filter, labels and clearing apply.
    ''' </summary>
    Private Sub cb_V2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V2.TextChanged, cb_V2.SelectedIndexChanged

        T_cb2.Filter = cb_V2.Text
        If T_cb2.FindFirst() AndAlso T_cb2.varName = cb_V2.Text Then
            cb_ty2.Text = Choose(T_cb2.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val2.Text = T_cb2.varValue
            cb_S2.Text = ""
        Else
            cb_ty2.Text = "."
            cb_val2.Text = "."
            cb_S2.Text = ""

        End If


    End Sub
    Private Sub T_cb3_Changed() Handles T_cb3.Changed
        If T_cb3.FindFirst() AndAlso T_cb3.varName = cb_V3.Text Then
            cb_val3.Text = T_cb3.varValue
            cb_ty3.Text = Choose(T_cb3.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V3.TextChanged, cb_V3.SelectedIndexChanged

        T_cb3.Filter = cb_V3.Text
        If T_cb3.FindFirst() AndAlso T_cb3.varName = cb_V3.Text Then
            cb_ty3.Text = Choose(T_cb3.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val3.Text = T_cb3.varValue
            cb_S3.Text = ""
        Else
            cb_ty3.Text = "."
            cb_val3.Text = "."
            cb_S3.Text = ""
        End If

    End Sub
    Private Sub T_cb4_Changed() Handles T_cb4.Changed
        If T_cb4.FindFirst() AndAlso T_cb4.varName = cb_V4.Text Then
            cb_val4.Text = T_cb4.varValue
            cb_ty4.Text = Choose(T_cb4.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V4.TextChanged, cb_V4.SelectedIndexChanged

        T_cb4.Filter = cb_V4.Text
        If T_cb4.FindFirst() AndAlso T_cb4.varName = cb_V4.Text Then
            cb_ty4.Text = Choose(T_cb4.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val4.Text = T_cb4.varValue
            cb_S4.Text = ""
        Else
            cb_ty4.Text = "."
            cb_val4.Text = "."
            cb_S4.Text = ""
        End If

    End Sub
    Private Sub T_cb5_Changed() Handles T_cb5.Changed
        If T_cb5.FindFirst() AndAlso T_cb5.varName = cb_V5.Text Then
            cb_val5.Text = T_cb5.varValue
            cb_ty5.Text = Choose(T_cb5.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V5.TextChanged, cb_V5.SelectedIndexChanged

        T_cb5.Filter = cb_V5.Text
        If T_cb5.FindFirst() AndAlso T_cb5.varName = cb_V5.Text Then
            cb_ty5.Text = Choose(T_cb5.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val5.Text = T_cb5.varValue
            cb_S5.Text = ""
        Else
            cb_ty5.Text = "."
            cb_val5.Text = "."
            cb_S5.Text = ""
        End If

    End Sub
    Private Sub T_cb6_Changed() Handles T_cb6.Changed
        If T_cb6.FindFirst() AndAlso T_cb6.varName = cb_V6.Text Then
            cb_val6.Text = T_cb6.varValue
            cb_ty6.Text = Choose(T_cb6.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V6.TextChanged, cb_V6.SelectedIndexChanged

        T_cb6.Filter = cb_V6.Text
        If T_cb6.FindFirst() AndAlso T_cb6.varName = cb_V6.Text Then
            cb_ty6.Text = Choose(T_cb6.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val6.Text = T_cb6.varValue
            cb_S6.Text = ""
        Else
            cb_ty6.Text = "."
            cb_val6.Text = "."
            cb_S6.Text = ""
        End If

    End Sub
    Private Sub T_cb7_Changed() Handles T_cb7.Changed
        If T_cb7.FindFirst() AndAlso T_cb7.varName = cb_V7.Text Then
            cb_val7.Text = T_cb7.varValue
            cb_ty7.Text = Choose(T_cb7.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V7.TextChanged, cb_V7.SelectedIndexChanged

        T_cb7.Filter = cb_V7.Text
        If T_cb7.FindFirst() AndAlso T_cb7.varName = cb_V7.Text Then
            cb_ty7.Text = Choose(T_cb7.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val7.Text = T_cb7.varValue
            cb_S7.Text = ""
        Else
            cb_ty7.Text = "."
            cb_val7.Text = "."
            cb_S7.Text = ""
        End If

    End Sub

    Private Sub T_cb8_Changed() Handles T_cb8.Changed
        If T_cb8.FindFirst() AndAlso T_cb8.varName = cb_V8.Text Then
            cb_val8.Text = T_cb8.varValue
            cb_ty8.Text = Choose(T_cb8.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V8.TextChanged, cb_V8.SelectedIndexChanged

        T_cb8.Filter = cb_V8.Text
        If T_cb8.FindFirst() AndAlso T_cb8.varName = cb_V8.Text Then
            cb_ty8.Text = Choose(T_cb8.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val8.Text = T_cb8.varValue
            cb_S8.Text = ""
        Else
            cb_ty8.Text = "."
            cb_val8.Text = "."
            cb_S8.Text = ""
        End If

    End Sub
    Private Sub T_cb9_Changed() Handles T_cb9.Changed
        If T_cb9.FindFirst() AndAlso T_cb9.varName = cb_V9.Text Then
            cb_val9.Text = T_cb9.varValue
            cb_ty9.Text = Choose(T_cb9.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    Private Sub cb_V9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V9.TextChanged, cb_V9.SelectedIndexChanged

        T_cb9.Filter = cb_V9.Text
        If T_cb9.FindFirst() AndAlso T_cb9.varName = cb_V9.Text Then
            cb_ty9.Text = Choose(T_cb9.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val9.Text = T_cb9.varValue
            cb_S9.Text = ""
        Else
            cb_ty9.Text = "."
            cb_val9.Text = "."
            cb_S9.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Last row's refresh; it has the same shape as every other row and uses index 10.
    ''' </summary>
    Private Sub T_cb10_Changed() Handles T_cb10.Changed
        If T_cb10.FindFirst() AndAlso T_cb10.varName = cb_V10.Text Then
            cb_val10.Text = T_cb10.varValue
            cb_ty10.Text = Choose(T_cb10.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
        End If
    End Sub

    ''' <summary>
    ''' Row 10 selection; the set box is cleared here too, so btSet_Click skips this row until a new
    ''' value is typed.
    ''' </summary>
    Private Sub cb_V10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_V10.TextChanged, cb_V10.SelectedIndexChanged

        T_cb10.Filter = cb_V10.Text
        If T_cb10.FindFirst() AndAlso T_cb10.varName = cb_V10.Text Then
            cb_ty10.Text = Choose(T_cb10.varType + 1, "INTEGER", "", "DOUBLE", "", "STRING")
            cb_val10.Text = T_cb10.varValue
            cb_S10.Text = ""
        Else
            cb_ty10.Text = "."
            cb_val10.Text = "."
            cb_S10.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the current and maximum variable counts on each tick. It reads MyList, so it
    ''' depends on cb_init having assigned it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ToolStripStatusLabel4.Text = "Variables: " & MyList.beWiseCurrent & " / " & MyList.beWiseMaximum
    End Sub


#End Region


#Region "ToolTip Help constant settings "

    Private Sub SetHelp()

        'This is just non sense at the moment
    End Sub

    ''' <summary>
    ''' Must run after the control arrays are built, because it loops over cb_V and cb_S.
    ''' </summary>
    Private Sub SetToolTip()
        Dim i As Short

        ToolTip1.SetToolTip(Me.Label1, "beWISE variable name")
        ToolTip1.SetToolTip(Me.Label2, "beWISE variable value")
        ToolTip1.SetToolTip(Me.Label3, "beWISE variable type")

        For i = 1 To cb_VmaxIndex
            ToolTip1.SetToolTip(cb_V(i), "Choose a beWISE variable name")
            ToolTip1.SetToolTip(cb_S(i), "Enter a set value for this beWISE variable")
        Next

        ToolTip1.SetToolTip(Me.btSet, "Press button to fire all set values below")


        'Right block
        ToolTip1.SetToolTip(Me.cbVariable, "Choose a beWISE variable you want to UPDATE/DELETE. Or enter a new one to CREATE.")
        ToolTip1.SetToolTip(Me.btCreate, "Press button to fire all set values below")
        ToolTip1.SetToolTip(Me.btDelete, "Press button to DELETE the beWISE variable specified")
        ToolTip1.SetToolTip(Me.btCreate, "Press button to CREATE the beWISE variable specified")
        ToolTip1.SetToolTip(Me.btUpd, "Press button to UPDATE the beWISE variable specified")

        ToolTip1.SetToolTip(Me.cbType, "Specify a beWISE variable type: {INTEGER, DOUBLE, STRING}")
        ToolTip1.SetToolTip(Me.txSet, "You can enter a set value for this beWISE variable")
        ToolTip1.SetToolTip(Me.txRef, "You can enter a refresh rate for this beWISE variable")
        ToolTip1.SetToolTip(Me.txRes, "You can enter a resolution for this beWISE variable")
        ToolTip1.SetToolTip(Me.txMin, "You can enter a minimum for this beWISE variable")
        ToolTip1.SetToolTip(Me.txMax, "You can enter a maximum for this beWISE variable")
        ToolTip1.SetToolTip(Me.txDesc, "Enter a description for this beWISE variable")



    End Sub

#End Region

#Region "Intial form settings "

    ''' <summary>
    ''' Opens the label's Tag, set in form_init, by starting the browser executable with it as the
    ''' argument, and marks the link visited.
    ''' </summary>
    Private Sub toolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        Dim LinkLabel As System.Windows.Forms.ToolStripLabel = DirectCast(sender, System.Windows.Forms.ToolStripLabel)
        System.Diagnostics.Process.Start("IEXPLORE.EXE", LinkLabel.Tag.ToString())
        LinkLabel.LinkVisited = True
    End Sub

    ''' <summary>
    ''' Adds every variable name to each watch combo and counts the variables. Clearing the type and
    ''' value labels inside the loop happens only when at least one variable exists; otherwise the
    ''' designer's "-" text stays.
    ''' </summary>
    Private Sub cb_init()
        Dim i As Short

        ' *** Load DeclareLive 
        beWiseNoVariables = 0
        MyList = Create.New_obj_LIST
        MyList.Filter = ""
        If MyList.FindFirst() Then
            Do While MyList.varIsValid
                beWiseNoVariables = beWiseNoVariables + 1
                For i = 1 To cb_VmaxIndex
                    cb_V(i).Items.Add(MyList.varName)
                    cb_ty(i).Text = ""
                    cb_val(i).Text = ""
                Next
                MyList.FindNext()
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Fills the status strip. It reads MyList counts, so it must run after cb_init.
    ''' </summary>
    Private Sub form_init()
        'StatusStrip - Current version information /////////////////////////////
        ToolStripStatusLabel1.Text = "Version " & My.Application.Info.Version.ToString & " "
        ToolStripStatusLabel3.Text = My.Application.Info.Copyright.ToString & " " & _
                                       My.Application.Info.CompanyName.ToString & "   "

        ToolStripStatusLabel4.Text = "Variables: " & MyList.beWiseCurrent & " / " & MyList.beWiseMaximum

        ' Add a LinkLabel and set its position and text
        ToolStripStatusLabel2.IsLink = True
        ToolStripStatusLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        ToolStripStatusLabel2.Tag = "http://www.landevex.com"
        ToolStripStatusLabel2.Text = "Go Landevex"
        ToolStripStatusLabel5.Visible = ShowBlinker

    End Sub

#End Region

    ''' <summary>
    ''' Classifies text as INTEGER (digits only), DOUBLE (digits and dots), STRING, or UNKNOWN. For
    ''' example, "42" gives INTEGER, "4.2" gives DOUBLE, "-4" gives STRING, "9999999999" is too large
    ''' for an INTEGER and gives DOUBLE, and "1.2.3" passes gotDouble but does not parse, so it gives
    ''' UNKNOWN.
    ''' </summary>
    Private Function beType(ByVal Value As String) As String
        Dim ans As String

        ans = "STRING"
        If gotInteger(Value) Then ans = "INTEGER"
        If ans = "STRING" Then
            If gotDouble(Value) Then ans = "DOUBLE"
        End If

        ' The parse, with a dot as the decimal point, catches digit-and-dot text that still does not
        ' form a number.
        If ans = "INTEGER" AndAlso Not Integer.TryParse(Value, Nothing) Then ans = "DOUBLE"
        If ((ans = "DOUBLE") Or (ans = "INTEGER")) AndAlso Not Double.TryParse(Value, NumberStyles.Float, CultureInfo.InvariantCulture, Nothing) Then ans = "UNKNOWN"
        Return ans
    End Function
    ''' <summary>
    ''' True only for non-empty text made entirely of Char.IsDigit characters.
    ''' </summary>
    Private Function gotInteger(ByVal Value As String) As Boolean
        Dim c As Char

        If Value = "" Then Return False
        For Each c In Value
            If Not Char.IsDigit(c) Then Return False
        Next
        Return True
    End Function
    ''' <summary>
    ''' Like gotInteger but also allows dots anywhere and any number of them; an empty string
    ''' returns False.
    ''' </summary>
    Private Function gotDouble(ByVal Value As String) As Boolean
        Dim c As Char

        If Value = "" Then Return False
        For Each c In Value
            If Not Char.IsDigit(c) And Not CStr(c) = "." Then Return False
        Next
        Return True
    End Function

End Class
