Public Class EntryTests

    <Fact>
    Public Sub SaveStoresTheRecordAndItsNamesOnlyWithCollectorAndNumber()
        Using s As New Session()
            s.Type("TextBox65", "王五")
            s.Click("Button4")
            Assert.Equal({"采集人和采集号为必填项"}, s.Messages)
            Assert.Equal(0, s.Query("select count(*) from collhis").Rows(0)(0))
            s.Type("TextBox66", "WW-001")
            s.Type("TextBox64", "Tai'an")
            s.Type("TextBox62", " 117E,36N ")
            s.Type("TextBox59", "Rosaceae")
            s.Type("TextBox58", "Rosa chinensis")
            s.Find(Of NumericUpDown)("Num1").Value = 3
            s.Click("Button4")
            Assert.Equal("保存成功", s.Messages.Last())
            Assert.Equal({"王五", "WW-001", "Tai'an", "117E,36N", "Rosaceae", "Rosa chinensis", "3"},
                         s.Query("select 采集人,采集号,产地,经纬度,科名,学名,标本份数 from collhis").Rows(0).ItemArray.Select(AddressOf Convert.ToString))
            Assert.Equal("王五", s.Query("select coll from collector").Rows(0)(0))
            Assert.Equal("Tai'an", s.Query("select geog from geog").Rows(0)(0))
            Assert.Equal("Rosaceae", s.Query("select family from family").Rows(0)(0))
            Assert.Equal("Rosaceae", s.Query("select family from species where sp='Rosa chinensis'").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub DatePickerFillsTheDateAndClearingEmptiesTheFields()
        Using s As New Session()
            Dim picker As DateTimePicker = s.Find(Of DateTimePicker)("DateTimePicker4")
            s.ShowTab(picker)
            picker.Value = New Date(2024, 5, 1)
            Assert.Equal(CStr(New Date(2024, 5, 1)), s.Text("TextBox25"))
            s.Type("TextBox65", "王五")
            s.Type("TextBox64", "云南")
            s.Find(Of NumericUpDown)("Num1").Value = 4
            Session.Raise(s.Find(Of TextBox)("TextBox64"), "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.Equal("", s.Text("TextBox64"))
            Assert.Equal("王五", s.Text("TextBox65"))
            s.Click("Button24")
            Assert.Equal("", s.Text("TextBox65") & s.Text("TextBox25"))
            Assert.Equal(1D, s.Find(Of NumericUpDown)("Num1").Value)
        End Using
    End Sub

    <Fact>
    Public Sub EnterMovesThroughTheFieldsInEntryOrderToTheSaveButton()
        Using s As New Session()
            Dim order As String() = {"TextBox65", "TextBox66", "TextBox25", "TextBox64", "TextBox63", "TextBox62", "TextBox60",
                                     "TextBox58", "TextBox59", "TextBox55", "TextBox54", "TextBox47", "Button4"}
            s.ShowTab(s.Find(Of Control)("Button4"))
            For i As Integer = 0 To order.Length - 2
                Dim field As Control = s.Find(Of Control)(order(i))
                field.Focus()
                Session.Raise(field, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                Assert.Equal(order(i + 1), s.Form.ActiveControl.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PlaceSuggestionsListStoredPlacesAndAPickFillsTheBox()
        Using s As New Session()
            For Each place As String In {"云南昆明", "四川云南坝", "云南大理"}
                s.Query("insert into geog(geog) values(?)", place)
            Next
            Dim list As ListBox = s.Find(Of ListBox)("ListBox4")
            s.ShowTab(list)
            s.Type("TextBox64", "云南")
            Assert.True(list.Visible)
            Assert.Equal({"云南大理", "云南昆明"}, list.Items.Cast(Of String)())
            list.SelectedIndex = 1
            Session.Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal("云南昆明", s.Text("TextBox64"))
            Assert.False(list.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CollectorAndFamilyListsHoldOnlyNamesThatStartWithTheText()
        Using s As New Session()
            For Each name As String In {"O'Brien", "Brien O'", "Oakes"}
                s.Query("insert into collector(coll) values(?)", name)
            Next
            For Each name As String In {"Rosaceae", "Pinaceae"}
                s.Query("insert into family(family) values(?)", name)
            Next
            Dim families As ListBox = s.Find(Of ListBox)("ListBox6")
            s.ShowTab(families)
            s.Type("TextBox65", "O'")
            Assert.Equal({"O'Brien"}, s.Find(Of ListBox)("ListBox5").Items.Cast(Of String)())
            s.Type("TextBox59", "Xyz")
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
        End Using
    End Sub
End Class
