' This partial form class loads data for the part locator from SQL Server into list views, text
' boxes and check boxes, and handles the clicks, focus changes and radio switches of several
' panels. Every database routine shares the form-level connection dbCN, command dbCM and reader
' dbDR, so each routine opens dbCN only when it is closed, and a reader must be closed before the
' next command runs. History can be filtered by the employee names that LoadEmployees puts into
' EmployeeToShow, with "ALL" meaning no filter. After a load, rows in each list view are shaded
' alternately by index.
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class PartLocatorMain
    Inherits System.Windows.Forms.Form


#Region "Data Load Functions"


    ''' <summary>
    ''' Fills the yard detail fields from the ENL row matching both the ENL name and store number
    ''' shown on the form. Only the first matching row is read. When no row matches, every field is
    ''' cleared so values from a previous yard are not left on screen.
    ''' </summary>
    Private Sub FinishLoadingENLRecord()

        If dbCN.State = ConnectionState.Closed Then
            Try
                dbCN.Open()
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub 'Cannot enter data
            End Try
        End If
        ' Both values are passed as parameters, so the text from the form is never joined into the
        ' SQL.
        dbCM = New SqlCommand("SELECT * FROM ENL WHERE ENLName = @ENLName AND StoreNumber = @StoreNumber", dbCN)
        dbCM.Parameters.AddWithValue("@ENLName", YardDetailENLName.Text)
        dbCM.Parameters.AddWithValue("@StoreNumber", YardDetailStoreNumber.Text)
        dbDR = dbCM.ExecuteReader
        If dbDR.Read Then
            ' The address is built one part per line, and the second street line is added only
            ' when it is non-empty. For example, attention "Parts Dept", line1 "12 Main St", line2
            ' "", city "Townville", state "IL", postal "62701" and country "USA" give four lines:
            ' the attention line, the street, "Townville, IL 62701", and "USA".
            BillToAddress.Text = dbDR("BillToAttentionLine") & vbCrLf & dbDR("BillToAddress1") & vbCrLf & IIf(dbDR("BillToAddress2") = "", "", dbDR("BillToAddress2") & vbCrLf) & dbDR("BillToCity") & ", " & dbDR("BillToState") & " " & dbDR("BillToPostalCode") & vbCrLf & dbDR("BillToCountry")
            ShipToAddress.Text = dbDR("ShipToAttentionLine") & vbCrLf & dbDR("ShipToAddress1") & vbCrLf & IIf(dbDR("ShipToAddress2") = "", "", dbDR("ShipToAddress2") & vbCrLf) & dbDR("ShipToCity") & ", " & dbDR("ShipToState") & " " & dbDR("ShipToPostalCode") & vbCrLf & dbDR("ShipToCountry")
            ' When every ship-to column is empty, the text built above is exactly CRLF, CRLF,
            ' comma and two spaces, CRLF: empty attention, empty line1, skipped line2, ", " and "
            ' " around empty city, state and postal code, then an empty country. That result is
            ' replaced by blank text.
            If ShipToAddress.Text = vbCrLf & vbCrLf & ",  " & vbCrLf Then
                ShipToAddress.Text = ""
            End If
            ' The three review dates are stacked one per line in a single text box.
            YardDetailsDRASARIOReviewDates.Text = dbDR("DRASARIOReviewDate1") & vbCrLf & dbDR("DRASARIOReviewDate2") & vbCrLf & dbDR("DRASARIOReviewDate3")
            YardDetailsYardName.Text = dbDR("YardName")
            YardDetailsDRASARIOInstallDate.Text = dbDR("DRASARIOInstallDate")
            ' The Checked flags are assigned straight from the columns, so these columns must
            ' convert to Boolean.
            MemberDRASARIOGold.Checked = dbDR("MemberDRASARIOGold")
            MemberDRASARIOReview.Checked = dbDR("MemberDRASARIOReview")
            YardDetailsIsPORequired.Checked = dbDR("IsPORequired")
            YardDetailsNotes.Text = dbDR("Notes1") & vbCrLf & dbDR("Notes2")
            YardDetailsFreightNotes.Text = dbDR("FreightNotes1") & vbCrLf & dbDR("FreightNotes2")
            YardDetailsFinanceChargeRate.Text = dbDR("FinanceChargeRate")
            YardDetailsChargeAfterNumberDays.Text = dbDR("ChargeAppliedAfterNumDays")
            YardDetailsTimeZone.Text = dbDR("TimeZone")
            YardDetailsTaxExemptID.Text = dbDR("TaxExemptID")
            YardDetailsContactInfo.Text = dbDR("ContactName") & vbCrLf & dbDR("ContactPhone1") & vbCrLf & dbDR("ContactPhone2") & vbCrLf & "Fax: " & dbDR("ContactFax") & vbCrLf & "Email: " & dbDR("ContactEmail")
            ' The reader is closed before the connection is closed further down.
            dbDR.Close()
        Else
            ' The error goes to the status bar rather than a message box, so the lookup does not
            ' stop the user.
            UpdateStatusBar("ERROR:  ENL Entry for " & YardDetailENLName.Text & " was not found")
            BillToAddress.Text = ""
            ShipToAddress.Text = ""
            YardDetailsDRASARIOReviewDates.Text = ""
            YardDetailsYardName.Text = ""
            YardDetailsDRASARIOInstallDate.Text = ""
            MemberDRASARIOGold.Checked = False
            MemberDRASARIOReview.Checked = False
            YardDetailsIsPORequired.Checked = False
            YardDetailsNotes.Text = ""
            YardDetailsFreightNotes.Text = ""
            YardDetailsFinanceChargeRate.Text = ""
            YardDetailsChargeAfterNumberDays.Text = ""
            YardDetailsTimeZone.Text = ""
            YardDetailsTaxExemptID.Text = ""
            YardDetailsContactInfo.Text = ""
        End If

        ' The connection is closed whether or not a row was found.
        dbCN.Close()

    End Sub


    ''' <summary>
    ''' When the history view is chosen, it loads by itself only while its list is empty. After
    ''' that, it keeps the earlier results until LoadHistory is clicked again.
    ''' </summary>
    Private Sub SelectHistory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectHistory.CheckedChanged

        If SelectHistory.Checked Then
            PanelHistory.Show()
            If HistoryListView.Items.Count = 0 Then
                LoadHistory_Click(Me, Nothing)
            End If
        Else
            PanelHistory.Hide()
        End If

    End Sub


    Private Sub SelectSettings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectSettings.CheckedChanged

        If SelectSettings.Checked Then
            PanelSettings.Show()
        Else
            PanelSettings.Hide()
        End If

    End Sub

    ''' <summary>
    ''' On closing, the form closes the shared connection and deletes the two XML exchange files in
    ''' Utilities.PDPath. File.Delete does nothing when a file does not exist.
    ''' </summary>
    Private Sub PartLocatorMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If dbCN.State = ConnectionState.Open Then
            dbCN.Close()
        End If
        'clean up SUP files 
        IO.File.Delete(IO.Path.Combine(Utilities.PDPath, "tosend.xml"))
        IO.File.Delete(IO.Path.Combine(Utilities.PDPath, "response.xml"))

    End Sub

    ''' <summary>
    ''' The leading space pads the text from the edge. Refresh repaints at once, so the message
    ''' shows during the long synchronous loads that call this before the UI thread gets back to its
    ''' message loop.
    ''' </summary>
    Public Sub UpdateStatusBar(ByVal theString As String)

        StatusBar.Text = " " + theString
        StatusBar.Refresh()

    End Sub


#End Region

#Region "Exchange List Box Handling"


    Private Sub ExchangeListBox_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ExchangeListBox.ColumnClick

        ' A new comparer for the clicked column is set on every click, and the column is saved in
        ' LastColumnClicked before ColorListBox is called.
        ExchangeListBox.ListViewItemSorter = New ListViewItemComparer(e.Column)
        LastColumnClicked = e.Column
        ColorListBox()

    End Sub


#End Region

#Region "History Handling"


    Private Sub HistoryListView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles HistoryListView.ColumnClick

        ' The history list always sorts ascending. Sorting is set before the sorter so the new
        ' comparer is applied in that order.
        HistoryListView.Sorting = System.Windows.Forms.SortOrder.Ascending
        HistoryListView.ListViewItemSorter = New ListViewItemComparer(e.Column)

    End Sub

    ''' <summary>
    ''' Rebuilds the history list for the chosen date range and employee, newest lookup first. It
    ''' saves the SQL text in the button's Tag and closes both reader and connection when done.
    ''' </summary>
    Private Sub LoadHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadHistory.Click
        Dim i As Integer
        ' VB array bounds are inclusive, so this array has one element more than there are
        ' columns. Array.Clear resets only the first Columns.Count of them.
        Dim rowitems(0 To HistoryListView.Columns.Count) As String
        Dim lvi As New ListViewItem

        UpdateStatusBar("Loading Part Lookup History")
        Cursor.Current = Cursors.WaitCursor

        HistoryListView.BeginUpdate()
        HistoryListView.Items.Clear()
        ' Turning sorting off keeps rows in query order, PartLookupID descending, while they are
        ' added. A later column click sets a sorter again.
        HistoryListView.Sorting = System.Windows.Forms.SortOrder.None

        If dbCN.State = ConnectionState.Closed Then
            Try
                dbCN.Open()
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                HistoryListView.EndUpdate()
                Cursor.Current = Cursors.Default
                Exit Sub 'Cannot enter data
            End Try
        End If

        ' The begin date is taken from midnight and the end date up to 11:59:59 PM, so the whole
        ' last day is included. Any choice other than "ALL" also adds an exact match on the
        ' employee name.
        If EmployeeToShow.Text <> "ALL" Then    'when not very first time, will only load by employee name
            ' Each single quote in the name is doubled so that the name stays inside its SQL
            ' string literal.
            dbCM = New SqlCommand( _
                "SELECT PartLookups.*, REPLACE(TypeOfLocate, ' ', '') AS CleanedLocateTypes, Employees.EmployeeName FROM PartLookups LEFT OUTER JOIN Employees ON PartLookups.EmployeeID = Employees.EmployeeID " & _
                "WHERE DateTimeOfLookup >= '" + Format(HistoryBeginDate.Value, "MM/dd/yyyy") & " 12:00:00 AM" & "' " & _
                "AND DateTimeOfLookup <= '" + Format(HistoryEndDate.Value, "MM/dd/yyyy") & " 11:59:59 PM" & "' " & _
                "AND EmployeeName = '" + EmployeeToShow.Text.Replace("'", "''") & "' " & _
                "ORDER BY PartLookupID DESC", dbCN)
        Else                                    'should only occur very first time
            dbCM = New SqlCommand( _
                "SELECT PartLookups.*, REPLACE(TypeOfLocate, ' ', '') AS CleanedLocateTypes, Employees.EmployeeName FROM PartLookups LEFT OUTER JOIN Employees ON PartLookups.EmployeeID = Employees.EmployeeID " & _
                "WHERE DateTimeOfLookup >= '" + Format(HistoryBeginDate.Value, "MM/dd/yyyy") & " 12:00:00 AM" & "' " & _
                "AND DateTimeOfLookup <= '" + Format(HistoryEndDate.Value, "MM/dd/yyyy") & " 11:59:59 PM" & "' " & _
                "ORDER BY PartLookupID DESC", dbCN)
        End If

        'storing the command in the Tag of the LoadHistory button makes life easier in print routine ! because date range of report is saved in the statment
        LoadHistory.Tag = dbCM.CommandText

        dbDR = dbCM.ExecuteReader

        Do While dbDR.Read

            Array.Clear(rowitems, 0, HistoryListView.Columns.Count)

            rowitems(hlvPartLookupID.Index) = dbDR("PartLookupID")
            ' The displayed time has an abbreviated month, the day, and a 12-hour time with AM/PM,
            ' but no year.
            rowitems(hlvDateTimeOfLookup.Index) = Format(dbDR("DateTimeOfLookup"), "MMM d,  hh:mm tt")
            rowitems(hlvInventoryNumber.Index) = dbDR("InventoryNumber")
            ' If reading CMPartCode into a string fails, for example on a null column, the first
            ' three characters of the inventory number are used instead: "ABC1234" gives "ABC".
            Try
                rowitems(hlvCMPartCode.Index) = dbDR("CMPartCode")
            Catch
                rowitems(hlvCMPartCode.Index) = rowitems(hlvInventoryNumber.Index).Substring(0, 3)
            End Try
            rowitems(hlvModelYear.Index) = dbDR("ModelYear")
            rowitems(hlvModelCode.Index) = dbDR("ModelCode")
            rowitems(hlvTypeOfLocate.Index) = dbDR("TypeOfLocate")
            ' A lookup whose employee no longer exists has no name: it shows as blank.
            rowitems(hlvEmployeeName.Index) = "" & dbDR("EmployeeName")

            ' Each row array becomes one item, with its values in column order taken from each
            ' header's Index.
            lvi = New ListViewItem(rowitems)
            HistoryListView.Items.Add(lvi)
        Loop
        dbDR.Close()
        dbCN.Close()

        ' Odd rows are gray (210,210,210) and even rows are white, so rows 0 and 2 are white and
        ' rows 1 and 3 are gray. The shading follows load order and is not redone when a column is
        ' later sorted.
        For i = 0 To HistoryListView.Items.Count - 1
            If i Mod 2 = 1 Then
                HistoryListView.Items(i).BackColor = Color.FromArgb(210, 210, 210)
            Else
                HistoryListView.Items(i).BackColor = Color.FromArgb(255, 255, 255)
            End If
        Next

        HistoryListView.EndUpdate()
        Cursor.Current = Cursors.Default
        UpdateStatusBar("Finished Loading History")

    End Sub


#End Region

#Region "Employee Handling"


    ''' <summary>
    ''' Rebuilds both the employee list view and the EmployeeToShow combo box from the Employees
    ''' table, ordered by name. The combo gets "ALL" first, then one entry per employee in the same
    ''' order.
    ''' </summary>
    Private Sub LoadEmployees()
        Dim i As Integer
        Dim rowitems(0 To EmployeeListView.Columns.Count) As String
        Dim lvi As New ListViewItem

        UpdateStatusBar("Loading Employees")
        Cursor.Current = Cursors.WaitCursor

        EmployeeListView.BeginUpdate()
        EmployeeListView.Items.Clear()
        EmployeeListView.Sorting = System.Windows.Forms.SortOrder.None
        EmployeeToShow.Items.Clear()

        If dbCN.State = ConnectionState.Closed Then
            Try
                dbCN.Open()
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                EmployeeListView.EndUpdate()
                Cursor.Current = Cursors.Default
                Exit Sub 'Cannot enter data
            End Try
        End If
        dbCM = New SqlCommand("SELECT * FROM Employees ORDER BY EmployeeName", dbCN)
        dbDR = dbCM.ExecuteReader()

        EmployeeToShow.Items.Add("ALL")     'this will always be a choice on the combobox
        Do While dbDR.Read
            Array.Clear(rowitems, 0, EmployeeListView.Columns.Count)

            rowitems(emplvEmployeeID.Index) = dbDR("EmployeeID")
            rowitems(emplvEmployeeName.Index) = dbDR("EmployeeName")
            EmployeeToShow.Items.Add(dbDR("EmployeeName"))

            lvi = New ListViewItem(rowitems)
            EmployeeListView.Items.Add(lvi)

            ' The ID comparison is on text. Because the matching name was just added, Items.Count
            ' - 1 is its index. If the first employee matches, index 1 is selected, after "ALL" at
            ' index 0. With no match, the selection is left as the cleared combo had it.
            If rowitems(emplvEmployeeID.Index) = EmployeeID.Text Then
                EmployeeToShow.SelectedIndex = EmployeeToShow.Items.Count - 1
            End If
        Loop
        dbDR.Close()

        EmployeeListView.EndUpdate()

        ' Rows get the same alternating gray and white shading as the history list.
        For i = 0 To EmployeeListView.Items.Count - 1
            If i Mod 2 = 1 Then
                EmployeeListView.Items(i).BackColor = Color.FromArgb(210, 210, 210)
            Else
                EmployeeListView.Items(i).BackColor = Color.FromArgb(255, 255, 255)
            End If
        Next

        Cursor.Current = Cursors.Default
        UpdateStatusBar("Finished Loading Employees")

    End Sub


    ''' <summary>
    ''' Fills the state and province list with the abbreviation and full name, ordered by full name.
    ''' DoLG_Click calls it each time the geo panel is shown.
    ''' </summary>
    Private Sub LoadGeoStates()
        Dim i As Integer
        Dim rowitems(0 To GeoStateListBox.Columns.Count) As String
        Dim lvi As New ListViewItem

        UpdateStatusBar("Loading States and Provinces")
        Cursor.Current = Cursors.WaitCursor

        GeoStateListBox.BeginUpdate()
        GeoStateListBox.Items.Clear()

        If dbCN.State = ConnectionState.Closed Then
            Try
                dbCN.Open()
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                GeoStateListBox.EndUpdate()
                Cursor.Current = Cursors.Default
                Exit Sub 'Cannot enter data
            End Try
        End If
        dbCM = New SqlCommand("SELECT * FROM StateProvince ORDER BY StateOrProvinceName", dbCN)
        dbDR = dbCM.ExecuteReader()
        Do While dbDR.Read
            Array.Clear(rowitems, 0, GeoStateListBox.Columns.Count)

            rowitems(gslvStateAbvr.Index) = dbDR("StateOrProvince")
            rowitems(gslvStateName.Index) = dbDR("StateOrProvinceName")

            lvi = New ListViewItem(rowitems)
            GeoStateListBox.Items.Add(lvi)
        Loop
        dbDR.Close()

        GeoStateListBox.EndUpdate()
        For i = 0 To GeoStateListBox.Items.Count - 1
            If i Mod 2 = 1 Then
                GeoStateListBox.Items(i).BackColor = Color.FromArgb(210, 210, 210)
            Else
                GeoStateListBox.Items(i).BackColor = Color.FromArgb(255, 255, 255)
            End If
        Next

        Cursor.Current = Cursors.Default
        UpdateStatusBar("Finished Loading States and Provinces")

    End Sub

#End Region

#Region "Handling of Part Detail Info"


    ''' <summary>
    ''' A double click switches to the part detail view only when exactly one row is selected. With
    ''' none or several selected, nothing happens.
    ''' </summary>
    Private Sub ExchangeListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExchangeListBox.DoubleClick

        If ExchangeListBox.SelectedIndices.Count = 1 Then
            SelectPartDetail.Checked = True
        End If

    End Sub

    Private Sub showPartDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles showPartDetail.Click

        If ExchangeListBox.SelectedIndices.Count = 1 Then
            SelectPartDetail.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' The yard detail view is reached the same way, and also needs exactly one selected exchange
    ''' row.
    ''' </summary>
    Private Sub showYardDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles showYardDetail.Click

        If ExchangeListBox.SelectedIndices.Count = 1 Then
            SelectYardDetail.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds a past lookup from the selected history row. It fills the part fields, reloads
    ''' exchange data, marks the exchange as done and restores which locates were run, then switches
    ''' to the exchange view.
    ''' </summary>
    Private Sub HistoryListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles HistoryListView.DoubleClick
        Dim lvi As ListViewItem

        If HistoryListView.SelectedIndices.Count <> 1 Then Exit Sub
        lvi = HistoryListView.SelectedItems(0)

        ' Values are read by each column's Index, so reordering the history columns still maps
        ' them correctly.
        PartLookupID = lvi.SubItems(hlvPartLookupID.Index).Text
        DisplayPartCode.Text = lvi.SubItems(hlvCMPartCode.Index).Text
        DisplayInventoryNumber.Text = lvi.SubItems(hlvInventoryNumber.Index).Text
        DisplayModelYear.Text = lvi.SubItems(hlvModelYear.Index).Text
        DisplayModelCode.Text = lvi.SubItems(hlvModelCode.Index).Text
        ' The IC number is the inventory number from its fifth character on: "ABC-1234" gives
        ' "1234". Values of four characters or fewer leave it blank.
        If DisplayInventoryNumber.Text.Length > 4 Then
            DisplayICNumber.Text = DisplayInventoryNumber.Text.Substring(4)
        Else
            DisplayICNumber.Text = ""
        End If

        LoadExchangeData()
        ExchangePerformed = True
        ' All four locate boxes are cleared first, so only the letters in this history row end up
        ' checked.
        LAPerformed.Checked = False
        LBPerformed.Checked = False
        LGPerformed.Checked = False
        LPPerformed.Checked = False
        ' Four spaces in TypeOfLocate means no locate was run. Otherwise each letter found checks
        ' its box: "A G " checks LA and LG. The boxes are set before LoadLocateData is called.
        If lvi.SubItems(hlvTypeOfLocate.Index).Text <> "    " Then     'if locate was performed
            If lvi.SubItems(hlvTypeOfLocate.Index).Text.IndexOf("A") >= 0 Then LAPerformed.Checked = True
            If lvi.SubItems(hlvTypeOfLocate.Index).Text.IndexOf("B") >= 0 Then LBPerformed.Checked = True
            If lvi.SubItems(hlvTypeOfLocate.Index).Text.IndexOf("G") >= 0 Then LGPerformed.Checked = True

            If lvi.SubItems(hlvTypeOfLocate.Index).Text.IndexOf("P") >= 0 Then LPPerformed.Checked = True
            LoadLocateData()
        End If

        SelectDRASARIOExchange.Checked = True

    End Sub

#End Region

#Region "Locate Options Handling"

    ''' <summary>
    ''' A non-numeric ID is reset to "0" and focus goes back, so the user cannot leave the field
    ''' with text that is not a number.
    ''' </summary>
    Private Sub EmployeeID_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeID.LostFocus

        If IsNumeric(EmployeeID.Text) = False Then
            MessageBox.Show("You must enter a valid employee id number")
            EmployeeID.Text = "0"
            EmployeeID.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Focus moves straight on to the matching Do button, so the check box never keeps focus. Its
    ''' state flips every time it gains focus, whether by click or by keyboard.
    ''' </summary>
    Private Sub LAPerformed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LAPerformed.GotFocus
        'gotfocus occurs after click so changing checked state here

        DoLA.Focus()
        LAPerformed.Checked = Not LAPerformed.Checked

    End Sub

    Private Sub LBPerformed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBPerformed.GotFocus
        'gotfocus occurs after click so changing checked state here

        DoLB.Focus()
        LBPerformed.Checked = Not LBPerformed.Checked

    End Sub

    Private Sub LGPerformed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LGPerformed.GotFocus
        'gotfocus occurs after click so changing checked state here

        DoLG.Focus()
        LGPerformed.Checked = Not LGPerformed.Checked

    End Sub

    Private Sub LPPerformed_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LPPerformed.GotFocus
        'gotfocus occurs after click so changing checked state here

        DoLP.Focus()
        LPPerformed.Checked = Not LPPerformed.Checked

    End Sub

    ''' <summary>
    ''' Runs locate type A with an empty second argument, then hides the options panel.
    ''' </summary>
    Private Sub DoLA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoLA.Click

        PerformLocate("A", "")
        LocateOptionsPanel.Hide()

    End Sub

    Private Sub DoLB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoLB.Click

        PerformLocate("B", "")
        LocateOptionsPanel.Hide()

    End Sub

    ''' <summary>
    ''' Unlike the other locate buttons, G does not run a locate here. It shows the geo panel and
    ''' loads the states, and leaves the options panel open.
    ''' </summary>
    Private Sub DoLG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoLG.Click

        GeoPanel.Show()
        LoadGeoStates()

    End Sub

    Private Sub DoLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoLP.Click

        PerformLocate("P", "")
        LocateOptionsPanel.Hide()

    End Sub

#End Region

#Region "Employee List Handling"
    ''' <summary>
    ''' Each click flips the sort order between ascending and descending, whichever column is
    ''' clicked. After LoadEmployees set it to None, the first click gives ascending. The rows are
    ''' then reshaded by their new positions so the stripes stay alternating.
    ''' </summary>
    Private Sub EmployeeListView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles EmployeeListView.ColumnClick
        Dim i As Integer

        Debug.WriteLine(EmployeeListView.Sorting.ToString)
        If EmployeeListView.Sorting = System.Windows.Forms.SortOrder.Ascending Then
            EmployeeListView.Sorting = System.Windows.Forms.SortOrder.Descending
        Else
            EmployeeListView.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If
        Debug.WriteLine(EmployeeListView.Sorting.ToString)
        EmployeeListView.ListViewItemSorter = New ListViewItemComparer(e.Column)
        For i = 0 To EmployeeListView.Items.Count - 1
            If i Mod 2 = 1 Then
                EmployeeListView.Items(i).BackColor = Color.FromArgb(210, 210, 210)
            Else
                EmployeeListView.Items(i).BackColor = Color.FromArgb(255, 255, 255)
            End If
        Next

    End Sub

    ''' <summary>
    ''' An empty name, which is also what InputBox returns on Cancel, stops before touching the
    ''' database. The name is inserted as a parameter.
    ''' </summary>
    Private Sub AddEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddEmployee.Click
        Dim newEmployeeName As String

        newEmployeeName = InputBox("Enter the new employees name:", "DRASARIO Parts Finder Add Employee")
        If newEmployeeName.Length = 0 Then Exit Sub
        If dbCN.State = ConnectionState.Closed Then
            Try
                dbCN.Open()
            Catch ex As SqlException
                MessageBox.Show(ex.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub 'Cannot enter data
            End Try
        End If

        Try
            dbCM = New SqlCommand("INSERT INTO Employees (EmployeeName) VALUES (@EmployeeName)", dbCN)
            dbCM.Parameters.AddWithValue("@EmployeeName", newEmployeeName)
            dbCM.ExecuteNonQuery()
        Catch ex As Exception
            ' Insert errors show the full exception text. The employee lists are still reloaded
            ' afterwards, whether or not the insert worked.
            MessageBox.Show(ex.ToString, "ERROR In Add New Employee")
        End Try

        LoadEmployees()

    End Sub

    ''' <summary>
    ''' Opens the help topic for whichever view is selected. The exchange and locate views share
    ''' Locate.htm, and when no view is selected, no help opens.
    ''' </summary>
    Private Sub TheHelpButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TheHelpButton.Click

        If SelectDRASARIOExchange.Checked Then
            Help.ShowHelp(Me, "AlvoRo.chm", HelpNavigator.Topic, "Locate.htm")
        ElseIf SelectDRASARIOLocate.Checked Then
            Help.ShowHelp(Me, "AlvoRo.chm", HelpNavigator.Topic, "Locate.htm")
        ElseIf SelectPartDetail.Checked Then
            Help.ShowHelp(Me, "AlvoRo.chm", HelpNavigator.Topic, "PartDetail.htm")
        ElseIf SelectYardDetail.Checked Then
            Help.ShowHelp(Me, "AlvoRo.chm", HelpNavigator.Topic, "YardDetail.htm")
        ElseIf SelectHistory.Checked Then
            Help.ShowHelp(Me, "AlvoRo.chm", HelpNavigator.Topic, "History.htm")
        ElseIf SelectSettings.Checked Then
            Help.ShowHelp(Me, "AlvoRo.chm", HelpNavigator.Topic, "Settings.htm")
        End If

    End Sub

    ''' <summary>
    ''' The link only hides the splash panel.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        SplashPanel.Hide()

    End Sub

#End Region

End Class
