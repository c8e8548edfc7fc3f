''' <summary>
''' Tests for the DeclareLive form, run against the shared variable store. At start every one of the
''' ten rows lists the variable names. A row follows writes to its variable that are made through a
''' separate obj_LIST, as another program would make them. btSet checks every row and writes only
''' when all of them pass. The manager fields look up the exact name that was typed and enable
''' create, update or delete to match. Creating, updating and deleting change only the variable with
''' that handle, never others whose names share a prefix.
''' </summary>
Public Class DeclareLiveTests

    ''' <summary>
    ''' ErrorProvider.GetError returns an empty string for a control with no error set, so "" in the
    ''' asserts means the field passed its check.
    ''' </summary>
    Private Shared Function Err(ByVal f As Form, ByVal provider As String, ByVal box As String) As String
        Return Part(Of ErrorProvider)(f, provider).GetError(Part(Of Control)(f, box))
    End Function

    ''' <summary>
    ''' Takes name and text in pairs, so boxes needs an even count; Fill(f, "cbVariable", "Temp",
    ''' "txSet", "3") sets two controls. Setting Text raises TextChanged just as typing would.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As Form, ByVal ParamArray boxes As String())
        For i As Integer = 0 To boxes.Length - 1 Step 2
            Part(Of Control)(f, boxes(i)).Text = boxes(i + 1)
        Next
    End Sub

    ''' <summary>
    ''' Lists the enabled buttons, space-separated and always in the order create, update, delete.
    ''' With none enabled it returns "", and with the last two it returns "btUpd btDelete".
    ''' </summary>
    Private Shared Function Enabled(ByVal f As Form) As String
        Return String.Join(" ", {"btCreate", "btUpd", "btDelete"}.Where(Function(b) Part(Of Button)(f, b).Enabled))
    End Function

    <Fact>
    Public Sub StartListsEveryVariableInEachRow()
        ' Temp is stored before Count, yet the rows list Count first, because obj_LIST sorts names
        ' by ordinal comparison.
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            Assert.Equal("beWISE Host Stand-in 1.0 - DeclareLive", f.Text)
            ' 10 is the highest number among the cb_V controls; element 0 of the array stays
            ' empty.
            Assert.Equal(10, f.cb_VmaxIndex)
            For i As Integer = 1 To 10
                Assert.Equal({"Count", "Temp"}, f.cb_V(i).Items.Cast(Of String))
            Next
            ' 256 is Store.Maximum, shown after the current count.
            Assert.Equal("Variables: 2 / 256", Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel4").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RowFollowsWritesOfItsVariable()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42", "Temperature INTEGER 5")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            ' Choosing a name fills that row's type and value from the store.
            f.cb_V(7).SelectedItem = "Temp"
            Assert.Equal("DOUBLE", f.cb_ty(7).Text)
            Assert.Equal("21.5", f.cb_val(7).Text)
            ' The write goes through a different obj_LIST and adds one to Writes. The form's list
            ' for Temp only sees it when its 100 ms watcher finds a new handle:writes pair, so the
            ' test has to wait.
            Variable("Temp").varValue = 30.25
            Assert.True(WaitFor(Function() f.cb_val(7).Text = "30.25"))
            ' Another program deletes Temp; the filter still returns Temperature, which no row names.
            Variable("Temp").DELETE()
            ' Deleting Temp still raises Changed, because the watched pair becomes "". The row
            ' must not show Temperature's 5, and the test waits a full second to confirm that.
            Assert.False(WaitFor(Function() f.cb_val(7).Text = "5", 1))
            f.cb_V(8).SelectedItem = "Temp"
            ' A name that no longer exists shows "." as its type.
            Assert.Equal(".", f.cb_ty(8).Text)
        End Using
    End Sub

    <Fact>
    Public Sub SetWritesEveryFilledRow()
        UseStore("Count INTEGER 42", "Name STRING old", "Temp DOUBLE 21.5", "Temperature INTEGER 5")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            f.cb_V(1).Text = "Count"
            f.cb_V(2).Text = "Name"
            f.cb_V(3).Text = "Temp"
            ' A letter typed into the set box of an INTEGER row is swallowed, because KeyChar
            ' comes back as character 0. The STRING row in row 2 keeps the letter.
            Dim key As New KeyPressEventArgs("a"c)
            Raise(f.cb_S(1), "OnKeyPress", key)
            Assert.Equal(ChrW(0), key.KeyChar)
            key = New KeyPressEventArgs("a"c)
            Raise(f.cb_S(2), "OnKeyPress", key)
            Assert.Equal("a"c, key.KeyChar)
            f.cb_S(1).Text = "7"
            f.cb_S(2).Text = "new"
            f.cb_S(3).Text = "2.5"
            ' The write runs inside InGerman and must still read "2.5" as 2.5.
            InGerman(Sub() Click(f, "btSet"))
            Assert.Equal(7, Variable("Count").varValue)
            Assert.Equal("new", Variable("Name").varValue)
            Assert.Equal(2.5, Variable("Temp").varValue)
            ' Row 4 names no variable, so Temperature keeps its 5.
            Assert.Equal(5, Variable("Temperature").varValue)
            Assert.True(WaitFor(Function() f.cb_val(1).Text = "7"))
        End Using
    End Sub

    <Fact>
    Public Sub SetChecksEveryRowBeforeWritingAny()
        UseStore("Count INTEGER 42", "Temp DOUBLE 21.5")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            ' Each row pairs a name with a text. 9999999999 is above Int32.MaxValue (2147483647),
            ' so it cannot be an INTEGER. The sixth row has text but no name.
            Dim rows = {"Count", "Count", "Count", "Temp", "Temp", ""}
            Dim texts = {"9", "4.2", "9999999999", "x", "1.2.3", "5"}
            For i As Integer = 0 To 5
                f.cb_V(i + 1).Text = rows(i)
                f.cb_S(i + 1).Text = texts(i)
            Next
            Click(f, "btSet")
            Dim errors = Enumerable.Range(1, 6).Select(Function(i) Err(f, "ErrorProvider1", "cb_S" & i)).ToArray()
            ' The message names the type the text would parse as, not the variable's type. "4.2"
            ' and 9999999999 read as DOUBLE, "x" reads as STRING and "1.2.3" reads as none of
            ' them.
            Assert.Equal({"", "Not the same type as the beWISE variable {DOUBLE}", "Not the same type as the beWISE variable {DOUBLE}",
                          "Not the same type as the beWISE variable {STRING}", "Not the same type as the beWISE variable {UNKNOWN}",
                          "No beWISE variable name set"}, errors)
            ' Row 1 was valid, yet Count keeps 42, because one failing row stops every write.
            Assert.Equal(42, Variable("Count").varValue)
        End Using
    End Sub

    <Fact>
    Public Sub ManagerLooksUpTheTypedName()
        UseStore("Temp DOUBLE 21.5")
        ' Properties are set before the form opens, so the form reads them from the store.
        Variable("Temp").SetProperties("Tank", 100, 2, -5, 80)
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            Assert.Equal("", Enabled(f))
            InGerman(Sub() Fill(f, "cbVariable", "Temp"))
            ' Under InGerman, 21.5 and -5 must still appear with a point and a minus sign as
            ' stored.
            Assert.Equal({"DOUBLE", "21.5", "Tank", "100", "2", "-5", "80"}, {"cbType", "txSet", "txDesc", "txRef", "txRes", "txMin", "txMax"}.Select(Function(b) Part(Of Control)(f, b).Text))
            Assert.Equal("btUpd btDelete", Enabled(f))
            ' "Tempo" begins with "Temp" but is not found, because the lookup matches the whole
            ' name and not a prefix. Only create is offered, with cbType free for choosing the
            ' type.
            Fill(f, "cbVariable", "Tempo")
            Assert.Equal("btCreate", Enabled(f))
            Assert.True(Part(Of ComboBox)(f, "cbType").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CreatesEachType()
        UseStore()
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            ' Each triple gives the name, type and value of one variable to create.
            For Each created In {({"Level", "INTEGER", "12"}), ({"Speed", "DOUBLE", "2.5"}), ({"Mode", "STRING", "auto"})}
                Fill(f, "cbVariable", created(0), "cbType", created(1), "txSet", created(2), "txDesc", "d", "txRef", "10", "txRes", "1", "txMax", "100")
                InGerman(Sub() Click(f, "btCreate"))
                Assert.Equal("", Err(f, "ErrorProvider2", "cbVariable"))
                Assert.Equal("btUpd btDelete", Enabled(f))
                Dim v As beWISE.obj_LIST = Variable(created(0))
                ' The table maps the enum values 0, 2 and 4 to names in the same way Store writes
                ' them.
                Assert.Equal(created(1), {"INTEGER", "", "DOUBLE", "", "STRING"}(v.varType))
                Assert.Equal(created(2), CStr(v.varValue))
                ' The STRING variable is expected to keep MaxValue 0 although txMax says 100.
                Assert.Equal({"d", "10", "1", If(created(1) = "STRING", "0", "100")}, {v.varDescription, CStr(v.varRefreshRate), CStr(v.varResolution), CStr(v.varMaxValue)})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CreateAndUpdateRejectBadFields()
        UseStore("Temp DOUBLE 21.5")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            Fill(f, "cbVariable", "Level", "cbType", "INTEGER", "txMin", "5", "txMax", "1")
            ' Min 5 against max 1 is refused before anything is stored.
            Click(f, "btCreate")
            Assert.Equal("Minimum must be less or equal than maximum.", Err(f, "ErrorProvider2", "txMin"))
            ' An empty refresh rate fails, and cbVariable also reports that the create failed.
            Fill(f, "txMin", "0", "txRef", "")
            Click(f, "btCreate")
            Assert.Equal("Value is not correct", Err(f, "ErrorProvider2", "txRef"))
            Assert.Equal("Problems with create.", Err(f, "ErrorProvider2", "cbVariable"))
            ' An empty minimum is refused as well; it is not read as 0.
            Fill(f, "txRef", "0", "txMin", "")
            Click(f, "btCreate")
            Assert.Equal("Value is not correct", Err(f, "ErrorProvider2", "txMin"))
            ' None of the three attempts created Level.
            Assert.Null(Variable("Level"))

            Fill(f, "cbVariable", "Temp", "txSet", "1.2.3")
            Click(f, "btUpd")
            Assert.Equal("Value is not correct", Err(f, "ErrorProvider2", "txSet"))
            Assert.Equal("Problems with update.", Err(f, "ErrorProvider2", "cbVariable"))
            Fill(f, "txSet", "3", "txMax", "1.2.3")
            Click(f, "btUpd")
            Assert.Equal("Value is not correct", Err(f, "ErrorProvider2", "txMax"))
            Fill(f, "txMin", "9", "txMax", "1")
            Click(f, "btUpd")
            Assert.Equal("Minimum must be less or equal than maximum.", Err(f, "ErrorProvider2", "txMin"))
            ' Neither failed update touched Temp.
            Assert.Equal(21.5, Variable("Temp").varValue)
        End Using
    End Sub

    <Fact>
    Public Sub UpdatesValueAndProperties()
        UseStore("Temp DOUBLE 21.5", "Temperature INTEGER 5")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            Fill(f, "cbVariable", "Temp", "txSet", "30.5", "txDesc", "Tank", "txRef", "50", "txRes", "3", "txMin", "-1", "txMax", "90")
            InGerman(Sub() Click(f, "btUpd"))
            Assert.Equal("", Err(f, "ErrorProvider2", "cbVariable"))
            Dim v As beWISE.obj_LIST = Variable("Temp")
            Assert.Equal({"30.5", "Tank", "50", "3", "-1", "90"}, {CStr(v.varValue), v.varDescription, CStr(v.varRefreshRate), CStr(v.varResolution), CStr(v.varMinValue), CStr(v.varMaxValue)})
            ' The variable is deleted through another handle, so the form's next update finds no
            ' variable under its handle.
            v.DELETE()
            Click(f, "btUpd")
            Assert.Equal("Problems with update.", Err(f, "ErrorProvider2", "cbVariable"))
            ' The update works by handle, so Temperature, whose name begins with "Temp", keeps its
            ' value.
            Assert.Equal(5, Variable("Temperature").varValue)
        End Using
    End Sub

    <Fact>
    Public Sub DeletesTheVariable()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42", "Counter INTEGER 1")
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            Fill(f, "cbVariable", "Temp")
            ' After deletion the name no longer exists, so only create stays enabled.
            Click(f, "btDelete")
            Assert.Null(Variable("Temp"))
            Assert.NotNull(Variable("Count"))
            Assert.Equal("btCreate", Enabled(f))
            Fill(f, "cbVariable", "Count")
            ' The variable is deleted elsewhere first, so btDelete finds nothing to remove.
            ' Counter, which begins with "Count", must survive.
            Variable("Count").DELETE()
            Click(f, "btDelete")
            Assert.NotNull(Variable("Counter"))
        End Using
    End Sub

    <Fact>
    Public Sub LinkOpensTheSite()
        UseStore()
        Using f As DeclareLive.DeclareLive = Show(Of DeclareLive.DeclareLive)()
            ' Clicked reports what the second status label's click opens.
            Assert.Equal("http://www.landevex.com", Clicked(Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel2")))
        End Using
    End Sub

End Class
