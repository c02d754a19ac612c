''' <summary>
''' Drives the entry tab by typing into its boxes, raising key and mouse events on boxes and
''' suggestion lists, and clicking its buttons. It then checks focus, box text, messages and stored
''' rows. A save writes the record to collhis and new names to the collector, geog, family and
''' species tables. The suggestion lists show stored names that begin with the typed text, and a
''' pick moves the focus on. Some tests put rows in directly with Query before using the form.
''' </summary>
Public Class EntryTests

    <Fact>
    Public Sub SaveStoresTheRecordAndItsNamesOnlyWithCollectorAndNumber()
        Using s As New Session()
            ' With only the collector filled in, the save is refused with a single message and no
            ' row is stored.
            s.Type("TextBox65", "王五")
            s.Click("Button4")
            Assert.Equal({"采集人和采集号为必填项"}, s.Messages)
            Assert.Equal(0, s.Query("select count(*) from collhis").Rows(0)(0))
            s.Type("TextBox66", "WW-001")
            s.Type("TextBox64", "Tai'an")
            ' The surrounding spaces are trimmed on save, as the stored 经纬度 "117E,36N" shows.
            s.Type("TextBox62", " 117E,36N ")
            s.Type("TextBox59", "Rosaceae")
            s.Type("TextBox58", "Rosa chinensis")
            s.Find(Of NumericUpDown)("Num1").Value = 3
            s.Click("Button4")
            Assert.Equal("保存成功", s.Messages.Last())
            ' Each stored value is turned into text, so 标本份数, set to 3 through Num1, compares as
            ' "3".
            Assert.Equal({"王五", "WW-001", "Tai'an", "117E,36N", "Rosaceae", "Rosa chinensis", "3"},
                         s.Query("select 采集人,采集号,产地,经纬度,科名,学名,标本份数 from collhis").Rows(0).ItemArray.Select(AddressOf Convert.ToString))
            Assert.Equal("王五", s.Query("select coll from collector").Rows(0)(0))
            Assert.Equal("Tai'an", s.Query("select geog from geog").Rows(0)(0))
            Assert.Equal("Rosaceae", s.Query("select family from family").Rows(0)(0))
            ' The species row keeps the family typed alongside it.
            Assert.Equal("Rosaceae", s.Query("select family from species where sp='Rosa chinensis'").Rows(0)(0))
            ' A taken number is refused, and its new names are not stored either.
            s.Type("TextBox65", "赵六")
            s.Type("TextBox64", "泰山")
            s.Click("Button4")
            Assert.Equal("采集号重复，无法保存。", s.Messages.Last())
            ' With a new collector and place but a taken number, every table still holds one row.
            Assert.Equal({1, 1, 1}, {"collhis", "collector", "geog"}.Select(Function(table) CInt(s.Query("select count(*) from " & table).Rows(0)(0))))
            ' Names already in the lists are kept once.
            s.Type("TextBox65", "王五")
            s.Type("TextBox66", "WW-002")
            s.Type("TextBox64", "Tai'an")
            s.Click("Button4")
            Assert.Equal("保存成功", s.Messages.Last())
            ' A second record with the same names adds one collhis row, and each list table stays
            ' at a single row.
            Assert.Equal({2, 1, 1, 1, 1}, {"collhis", "collector", "geog", "family", "species"}.Select(Function(table) CInt(s.Query("select count(*) from " & table).Rows(0)(0))))
        End Using
    End Sub

    <Fact>
    Public Sub DatePickerFillsTheDateAndClearingEmptiesTheFields()
        Using s As New Session()
            Dim picker As DateTimePicker = s.Find(Of DateTimePicker)("DateTimePicker4")
            ' The tab is shown before the picker is set.
            s.ShowTab(picker)
            picker.Value = New Date(2024, 5, 1)
            ' Setting the picker writes the date's default string form into TextBox25.
            Assert.Equal(CStr(New Date(2024, 5, 1)), s.Text("TextBox25"))
            s.Type("TextBox65", "王五")
            s.Type("TextBox66", "WW-1")
            s.Click("Button4")
            ' Under zh-CN the date is written year first, so both year searches find the record.
            s.Type("TextBox5", "2024")
            s.Click("Button3")
            s.Type("TextBox13", "2024")
            s.Click("Button15")
            ' The two grids are concatenated, so each search must list WW-1 exactly once.
            Assert.Equal({"WW-1", "WW-1"}, s.Column("DataGridView1").Concat(s.Column("DataGridView2")))
            s.Type("TextBox64", "云南")
            s.Find(Of NumericUpDown)("Num1").Value = 4
            ' Double-clicking the 产地 box clears only that box, and the collector keeps its text.
            Session.Raise(s.Find(Of TextBox)("TextBox64"), "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.Equal("", s.Text("TextBox64"))
            Assert.Equal("王五", s.Text("TextBox65"))
            s.Click("Button24")
            Assert.Equal("", s.Text("TextBox65") & s.Text("TextBox25"))
            ' Button24 sets Num1 back to 1 from 4, not to 0.
            Assert.Equal(1D, s.Find(Of NumericUpDown)("Num1").Value)
        End Using
    End Sub

    <Fact>
    Public Sub EnterMovesThroughTheFieldsInEntryOrderToTheSaveButton()
        Using s As New Session()
            ' The order is the Enter sequence, ending at the save button, which only receives
            ' focus.
            Dim order As String() = {"TextBox65", "TextBox66", "TextBox25", "TextBox64", "TextBox63", "TextBox62", "TextBox60",
                                     "TextBox58", "TextBox59", "TextBox55", "TextBox54", "TextBox47", "Button4"}
            s.ShowTab(s.Find(Of Control)("Button4"))
            ' The loop stops at Length - 2 so that order(i + 1) always exists.
            For i As Integer = 0 To order.Length - 2
                Dim field As Control = s.Find(Of Control)(order(i))
                field.Focus()
                ' ChrW(13) is the carriage return that the Enter key sends.
                Dim enter As New KeyPressEventArgs(ChrW(13))
                Session.Raise(field, "OnKeyPress", enter)
                Assert.Equal(order(i + 1), s.Form.ActiveControl.Name)
                ' Moving on from the multi-line 附记 takes the key, so it adds no line break.
                If field.Name = "TextBox47" Then Assert.True(enter.Handled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PlaceSuggestionsListStoredPlacesAndAPickFillsTheBox()
        Using s As New Session()
            For Each place As String In {"云南昆明", "四川云南坝", "云南大理"}
                ' The ? placeholder is bound by position to the value passed after the SQL.
                s.Query("insert into geog(geog) values(?)", place)
            Next
            Dim list As ListBox = s.Find(Of ListBox)("ListBox4")
            s.ShowTab(list)
            s.Type("TextBox64", "云南")
            Assert.True(list.Visible)
            ' Only the two places that begin with 云南 are listed; 四川云南坝 contains it in the middle
            ' and is left out.
            Assert.Equal({"云南大理", "云南昆明"}, list.Items.Cast(Of String)())
            list.Focus()
            list.SelectedIndex = 1
            ' Index 1 in the listed order is 云南昆明, so a click fills that name.
            Session.Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal("云南昆明", s.Text("TextBox64"))
            Assert.False(list.Visible)
            ' A pick goes on to 海拔, since Mono leaves the focus on the hidden list.
            Assert.Equal("TextBox63", s.Form.ActiveControl.Name)
            s.Type("TextBox64", "云南")
            list.Focus()
            list.SelectedIndex = 0
            ' Enter on index 0 picks 云南大理, the same way a click does.
            Session.Raise(list, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal("云南大理", s.Text("TextBox64"))
            Assert.Equal("TextBox63", s.Form.ActiveControl.Name)
        End Using
    End Sub

    <Fact>
    Public Sub CollectorAndFamilyListsHoldOnlyNamesThatStartWithTheText()
        Using s As New Session()
            ' "Brien O'" contains "O'" but not at its start.
            For Each name As String In {"O'Brien", "Brien O'", "Oakes"}
                s.Query("insert into collector(coll) values(?)", name)
            Next
            For Each name As String In {"Rosaceae", "Pinaceae"}
                s.Query("insert into family(family) values(?)", name)
            Next
            Dim families As ListBox = s.Find(Of ListBox)("ListBox6")
            s.ShowTab(families)
            ' Down before any name is listed leaves the focus in the box.
            For Each name As String In {"TextBox64", "TextBox65", "TextBox59"}
                Dim box As Control = s.Find(Of Control)(name)
                box.Focus()
                Session.Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Down))
                Assert.Equal(name, s.Form.ActiveControl.Name)
            Next
            s.Type("TextBox65", "O'")
            Dim collectors As ListBox = s.Find(Of ListBox)("ListBox5")
            ' The apostrophe in the typed text does not break the lookup, and only the name
            ' starting with it is listed.
            Assert.Equal({"O'Brien"}, collectors.Items.Cast(Of String)())
            ' A pick from either list goes on to the next field: 采集号, 俗名.
            collectors.Focus()
            collectors.SelectedIndex = 0
            Session.Raise(collectors, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal({"O'Brien", "TextBox66"}, {s.Text("TextBox65"), s.Form.ActiveControl.Name})
            s.Type("TextBox65", "O")
            collectors.Focus()
            ' Typing "O" lists two names, and index 1 is Oakes.
            collectors.SelectedIndex = 1
            Session.Raise(collectors, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal({"Oakes", "TextBox66"}, {s.Text("TextBox65"), s.Form.ActiveControl.Name})
            s.Type("TextBox59", "Xyz")
            ' No family starts with Xyz, so the list stays hidden.
            Assert.False(families.Visible)
            s.Type("TextBox59", "Ros")
            Assert.Equal({"Rosaceae"}, families.Items.Cast(Of String)())
            ' Enter on the family list picks the name and goes on to 俗名.
            families.Focus()
            families.SelectedIndex = 0
            Session.Raise(families, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal("Rosaceae", s.Text("TextBox59"))
            Assert.False(families.Visible)
            Assert.Equal("TextBox55", s.Form.ActiveControl.Name)
            s.Type("TextBox59", "Pin")
            families.Focus()
            families.SelectedIndex = 0
            Session.Raise(families, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal({"Pinaceae", "TextBox55"}, {s.Text("TextBox59"), s.Form.ActiveControl.Name})
        End Using
    End Sub
End Class
