''' <summary>Part and yard details, history and employees.</summary>
Public Class ViewTests

    <Fact>
    Public Sub PartDetailShowsTheSelectedExchangeRow()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, ProgramTests.CamryScreen)
                ' Double-clicking the BIGSALVAG row is expected to switch to the part detail view,
                ' filled from that row's part.
                SelectRow(form.ExchangeListBox, form.ExLVENLName, "BIGSALVAG")
                [Call](form, "ExchangeListBox_DoubleClick", form.ExchangeListBox, EventArgs.Empty)
                Assert.True(form.SelectPartDetail.Checked)
                Assert.Equal("4T1BE32K03U000002", form.PartDetailVIN.Text)
                Assert.Equal("400-12345", form.PartDetailInventoryNumber.Text)
                Assert.Equal("T-2002", form.PartDetailStockNumber.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub YardDetailShowsTheSelectedYardAndAnotherNameTyped()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, ProgramTests.CamryScreen)
                SelectRow(form.ExchangeListBox, form.ExLVENLName, "ACMEAUTO")
                ' The yard detail is expected to show the ACMEAUTO yard, with the bill-to address
                ' built as five lines.
                Click(form, "showYardDetail")
                Assert.True(form.SelectYardDetail.Checked)
                Assert.Equal("Acme Auto Recyclers", form.YardDetailsYardName.Text)
                Assert.Equal("Billing" & vbCrLf & "55 Yard Rd" & vbCrLf & "Suite 4" & vbCrLf & "Columbus, OH 43004" & vbCrLf & "USA", form.BillToAddress.Text)
                Assert.True(form.YardDetailsIsPORequired.Checked)
                ' Both replies fill the name and store number boxes. The first reply's store
                ' number "x" is expected to be refused and asked for again, which is why two
                ' dialogs are seen. Only the second reply's store number 1 ends up shown.
                Answer("SAMPLEYARD|x", "SAMPLEYARD|1")
                [Call](form, "ShowOtherDRASARIOName_LinkClicked", form.ShowOtherDRASARIOName, Nothing)
                Assert.Equal(2, DialogsSeen.Count)
                Assert.Equal("1", form.YardDetailStoreNumber.Text)
                Assert.Equal("Sample Yard Auto Parts", form.YardDetailsYardName.Text)
                Assert.Equal("", form.ShipToAddress.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub YardDetailOfAnUnknownYardBlanksTheFields()
        Run(Sub()
                Dim form = Ui.Main()
                ' The field is preset so that blanking it after the unknown name can be observed.
                form.YardDetailsYardName.Text = "old"
                Answer("NOPE|1")
                [Call](form, "ShowOtherDRASARIOName_LinkClicked", form.ShowOtherDRASARIOName, Nothing)
                Assert.Equal(" ERROR:  ENL Entry for NOPE was not found", form.StatusBar.Text)
                Assert.Equal("", form.YardDetailsYardName.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub HistoryByEmployeeReopensALookup()
        Run(Sub()
                Dim form = Ui.Main()
                ' Both lookups run under EmployeeID 1, which Main sets. Every history row listed
                ' for Pat Miller is expected to carry that name.
                Lookup(form, "AlvoRo", "", "98", "ACCORD", "ENG", "", "123")
                Lookup(form, ProgramTests.CamryScreen)
                form.SelectHistory.Checked = True
                form.EmployeeToShow.SelectedItem = "Pat Miller"
                Click(form, "LoadHistory")
                Assert.All(Column(form.HistoryListView, form.hlvEmployeeName), Sub(n) Assert.Equal("Pat Miller", n))
                SelectRow(form.HistoryListView, form.hlvInventoryNumber, "200-00123")
                ' Double-clicking a history row is expected to reopen that lookup in the exchange
                ' view, listing only the ACMEAUTO yard.
                [Call](form, "HistoryListView_DoubleClick", form.HistoryListView, EventArgs.Empty)
                Assert.True(form.SelectDRASARIOExchange.Checked)
                Assert.Equal("200-00123", form.DisplayInventoryNumber.Text)
                Assert.Equal({"ACMEAUTO"}, Column(form.ExchangeListBox, form.ExLVENLName))
                form.EmployeeToShow.SelectedItem = "Sam Ortiz"
                Click(form, "LoadHistory")
                Assert.Empty(form.HistoryListView.Items)
                ' A lookup under an ID with no employee shows up in the ALL history with a blank
                ' name. The ID is then set back to 1 because the same form is reused by later
                ' tests.
                form.EmployeeID.Text = "99"
                Lookup(form, "AlvoRo", "", "2001", "CIVIC", "ENG", "", "777")
                form.EmployeeID.Text = "1"
                form.EmployeeToShow.SelectedItem = "ALL"
                Click(form, "LoadHistory")
                Assert.Equal("", SelectRow(form.HistoryListView, form.hlvInventoryNumber, "200-00777").SubItems(form.hlvEmployeeName.Index).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EmployeesAreAddedAndRenamed()
        Run(Sub()
                Dim form = Ui.Main()
                form.SelectSettings.Checked = True
                ' A random six-character suffix keeps repeated runs against the same database from
                ' colliding; the LIKE query matches on this prefix.
                Dim name = "Chris " & Guid.NewGuid().ToString("N").Substring(0, 6)
                Answer(name)
                Click(form, "AddEmployee")
                Assert.Contains(name, Column(form.EmployeeListView, form.emplvEmployeeName))
                Assert.Contains(name, form.EmployeeToShow.Items.Cast(Of String))
                SelectRow(form.EmployeeListView, form.emplvEmployeeName, name)
                Answer(name & " Renamed")
                Click(form, "emplvcmModifyEmployeeName")
                Assert.Contains(name & " Renamed", Column(form.EmployeeListView, form.emplvEmployeeName))
                Assert.Equal(name & " Renamed", Scalar("SELECT EmployeeName FROM Employees WHERE EmployeeName LIKE '" & name & "%'"))
                ' Answer() clears the queue and DialogsSeen, so the empty check shows that sorting
                ' by a column opens no dialog.
                Answer()
                [Call](form, "EmployeeListView_ColumnClick", form.EmployeeListView, New ColumnClickEventArgs(form.emplvEmployeeName.Index))
                Assert.Empty(DialogsSeen)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmployeeIDThatIsNoNumberIsRefused()
        Run(Sub()
                Dim form = Ui.Main()
                ' "abc" is expected to raise one message and be replaced by "0". The ID is
                ' restored afterwards because the main form is shared between tests.
                form.EmployeeID.Text = "abc"
                Answer("OK")
                [Call](form, "EmployeeID_LostFocus", form.EmployeeID, EventArgs.Empty)
                Assert.Equal(1, DialogsSeen.Count)
                Assert.Equal("0", form.EmployeeID.Text)
                form.EmployeeID.Text = "1"
            End Sub)
    End Sub

End Class
