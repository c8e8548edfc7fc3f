''' <summary>
''' Tests for the EasyList form, which shows every variable as a ListView row of name, type and
''' value in name order. A filter is applied only when SetFilter is clicked. Values written by
''' another obj_LIST appear after a wait, and the count shows against the 256 maximum. Rows are
''' updated in place until the number of variables changes, and then they are rebuilt. The slider
''' sets the refresh timer at 500 ms per step.
''' </summary>
Public Class EasyListTests

    ''' <summary>
    ''' Joins each row's subitem texts with spaces, for example "Temp DOUBLE 21.5".
    ''' </summary>
    Private Shared Function Rows(ByVal f As Form) As String()
        Return Part(Of ListView)(f, "ListView1").Items.Cast(Of ListViewItem).Select(Function(r) String.Join(" ", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    <Fact>
    Public Sub StartListsEveryVariable()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42", "State STRING on")
        Using f As EasyList.Form1 = Show(Of EasyList.Form1)()
            Assert.Equal("beWISE Host Stand-in 1.0 - EasyList", f.Text)
            ' The version label ends in a space, and the test keeps it.
            Assert.Equal("Version 1.0.0.0 ", Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel1").Text)
            Assert.Equal({"Count INTEGER 42", "State STRING on", "Temp DOUBLE 21.5"}, Rows(f))
        End Using
    End Sub

    <Fact>
    Public Sub FilterKeepsNamesBeginningWithIt()
        UseStore("Temp DOUBLE 21.5", "Temp2 INTEGER 1", "Tank INTEGER 2")
        Using f As EasyList.Form1 = Show(Of EasyList.Form1)()
            Part(Of TextBox)(f, "tFilter").Text = "Te"
            ' Typing a filter changes nothing until SetFilter is clicked.
            Assert.Equal(3, Rows(f).Length)
            Click(f, "SetFilter")
            ' The filter matches names that begin with it, so Temp2 stays and Tank goes.
            Assert.Equal({"Temp DOUBLE 21.5", "Temp2 INTEGER 1"}, Rows(f))
        End Using
    End Sub

    <Fact>
    Public Sub ValuesAndCountFollowTheHost()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyList.Form1 = Show(Of EasyList.Form1)()
            Variable("Temp").varValue = 22.75
            Assert.True(WaitFor(Function() Rows(f).Contains("Temp DOUBLE 22.75")))
            Assert.Equal("Variables: 2 / 256", Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel4").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RowsAreRebuiltOnlyWhenTheCountChanges()
        UseStore("Temp DOUBLE 21.5", "Count INTEGER 42")
        Using f As EasyList.Form1 = Show(Of EasyList.Form1)()
            Dim list As ListView = Part(Of ListView)(f, "ListView1")
            ' Waits for the first refresh, so that the row objects checked below come from a
            ' steady list.
            Assert.True(WaitFor(Function() f.MyList.beWiseCurrent = 2 AndAlso Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel4").Text = "Variables: 2 / 256"))
            Dim first As ListViewItem = list.Items(0)
            Variable("Count").varValue = 7
            Assert.True(WaitFor(Function() first.SubItems(2).Text = "7"))
            ' The same ListViewItem shows the new value, so a write alone updates the rows in
            ' place.
            Assert.Same(first, list.Items(0))

            ' Create only needs some obj_LIST; the one found for Count serves, and its cursor
            ' moves to Alpha.
            Variable("Count").Create("Alpha", beWISE.beWISE_Constants.enum_TYPES.PIW_STRING_VAR, "a")
            Assert.True(WaitFor(Function() Rows(f).Length = 3))
            Assert.Equal("Alpha STRING a", Rows(f)(0))
            ' The count went from 2 to 3, so the rows were rebuilt; Alpha sorts first and moves
            ' the old rows down.
            Assert.NotSame(first, list.Items(1))
        End Using
    End Sub

    <Fact>
    Public Sub SliderSetsTheInterval()
        UseStore("Temp DOUBLE 21.5")
        Using f As EasyList.Form1 = Show(Of EasyList.Form1)()
            Dim slider As TrackBar = Part(Of TrackBar)(f, "TrackBar1")
            ' Step 4 gives 4 × 500 = 2000 ms, shown as "2 sec".
            slider.Value = 4
            Raise(slider, "OnScroll", EventArgs.Empty)
            Assert.Equal(2000, Part(Of Timer)(f, "Timer1").Interval)
            Assert.Equal("2 sec", Part(Of Label)(f, "lbFrequ").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LinkOpensTheSite()
        UseStore()
        Using f As EasyList.Form1 = Show(Of EasyList.Form1)()
            Assert.Equal("http://www.landevex.example", Clicked(Part(Of ToolStripStatusLabel)(f, "ToolStripStatusLabel2")))
        End Using
    End Sub

End Class
