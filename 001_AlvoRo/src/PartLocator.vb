' Handles the part locator form's events: editing an employee name, listing a state's regions and
' starting a locate by postal code, reconnecting to the DRASARIO database, opening report previews
' and showing or hiding panels. Each database handler opens the form's dbCN connection if it is
' closed, then builds a new command in the shared dbCM field, so dbCM only ever holds the last
' command made. VerifyConnection_Click must succeed before the locate, detail, employee and
' history controls are enabled. ListViewItemComparer sorts list view rows by the text of one
' column.
Imports System.Data
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing
Imports System.Runtime.InteropServices

Partial Public Class PartLocatorMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to them, and VerifyConnection_Click enables
    ''' all four after a successful connection.
    ''' </summary>
    Friend WithEvents SelectDRASARIOExchange As System.Windows.Forms.RadioButton
    Friend WithEvents SelectDRASARIOLocate As System.Windows.Forms.RadioButton
    Friend WithEvents SelectPartDetail As System.Windows.Forms.RadioButton
    Friend WithEvents SelectYardDetail As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Shared by every handler below, and each query replaces it with a new command.
    ''' </summary>
    Public dbCM As SqlCommand 'Database Command Object
    ''' <summary>
    ''' Holds the last reader opened, and it must be closed before dbCN runs another command.
    ''' </summary>
    Public dbDR As SqlDataReader   'Database Reader Object


    ''' <summary>
    ''' Edits the first selected employee. The prompt is prefilled with the current name, the
    ''' Employees row is updated by the ID shown in the list, and the list is then reloaded.
    ''' </summary>
    Private Sub emplvcmModifyEmployeeName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emplvcmModifyEmployeeName.Click
        If EmployeeListView.SelectedItems.Count = 0 Then Exit Sub 'Nothing selected to modify
        Dim datLVItem As ListViewItem = EmployeeListView.SelectedItems(0)
        Dim datManEnterEmpNM As String = InputBox("Make changes to the employees name and click OK to save:", "DRASARIO Parts Finder Modify Employee", datLVItem.SubItems(emplvEmployeeName.Index).Text)
        ' InputBox returns an empty string on Cancel, so both cancelling and clearing the name
        ' leave without an update.
        If datManEnterEmpNM.Length = 0 Then Exit Sub 'Empty Input Check

        ' If the open fails, the error is shown and the handler exits before any update is
        ' attempted.
        If Me.dbCN.State = ConnectionState.Closed Then 'Open Connection If Closed
            Try
                Me.dbCN.Open()
            Catch exc As SqlException
                MessageBox.Show(exc.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End Try
        End If

        Try
            dbCM = New SqlCommand("UPDATE Employees SET EmployeeName = @EmployeeName WHERE EmployeeID = @EmployeeID", dbCN)
            dbCM.Parameters.AddWithValue("@EmployeeName", datManEnterEmpNM)
            dbCM.Parameters.AddWithValue("@EmployeeID", datLVItem.SubItems(emplvEmployeeID.Index).Text)
            dbCM.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERROR In Add New Employee")
        End Try
        ' Runs whether or not the update succeeded, so the list always shows what the database now
        ' holds.
        LoadEmployees()
    End Sub

    ''' <summary>
    ''' Each click flips the panel, so a second click hides what the first one showed.
    ''' </summary>
    Private Sub SelectDRASARIOLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDRASARIOLocate.Click
        LocateOptionsPanel.Visible = Not LocateOptionsPanel.Visible
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        SplashPanel.Show()
        LinkLabel1.Show()
        SplashPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs only when exactly one state is selected. It fills GeoLookupListView with that state's
    ''' regions, sorted by description, and then shades alternate rows.
    ''' </summary>
    Private Sub GeoStateListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeoStateListBox.SelectedIndexChanged
        If Me.GeoStateListBox.SelectedIndices.Count <> 1 Then Exit Sub
        UpdateStatusBar("Loading Regions for " & GeoStateListBox.SelectedItems(0).SubItems(0).Text & " - " & GeoStateListBox.SelectedItems(0).SubItems(1).Text)
        Cursor.Current = Cursors.WaitCursor
        GeoLookupListView.BeginUpdate()
        GeoLookupListView.Items.Clear()
        ' VB sizes arrays by their upper bound, so with 3 columns Values has 4 elements, indexes 0
        ' to 3.
        Dim listitemitter As Integer, Values(GeoLookupListView.Columns.Count) As String
        Dim lvDataItem As New ListViewItem

        'Open Connection If Closed -------------
        If dbCN.State = ConnectionState.Closed Then
            Try
                Me.dbCN.Open()
            Catch exc As SqlException
                MessageBox.Show(exc.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ' Resumes painting before the early exit, because BeginUpdate above suspended it.
                GeoLookupListView.EndUpdate()
                Cursor.Current = Cursors.Default
                Exit Sub
            End Try
        End If
        'Open Connection If Closed -------------
        'Collect Geo Lookup Record data from the database ------------
        dbCM = New SqlCommand("SELECT * FROM GeoLookup WHERE StateOrProvince = @StateOrProvince ORDER BY RegionDescription", dbCN)
        dbCM.Parameters.AddWithValue("@StateOrProvince", GeoStateListBox.SelectedItems(0).SubItems(0).Text)
        dbDR = dbCM.ExecuteReader()
        While dbDR.Read
            ' Clears the slots so any column not filled below is blank instead of keeping the
            ' previous row's text.
            Array.Clear(Values, 0, GeoLookupListView.Columns.Count)
            ' Concatenating with "" turns a NULL in any of these three columns into an empty string.
            Values(gllvStateAbvr.Index) = "" & dbDR("StateOrProvince")
            Values(gllvRegion.Index) = "" & dbDR("RegionDescription")
            Values(gllvPostalCode.Index) = "" & dbDR("PostalCode")
            lvDataItem = New ListViewItem(Values)
            GeoLookupListView.Items.Add(lvDataItem)
        End While
        ' Frees dbCN for the next command that other handlers run on it.
        dbDR.Close()

        GeoLookupListView.EndUpdate()
        'Collect Geo Lookup Record data from the database ------------


        'Color Background of Every other Item in listview
        For listitemitter = 0 To GeoLookupListView.Items.Count - 1
            ' Odd indexes are shaded gray, so with 4 rows, rows 1 and 3 are gray and rows 0 and 2
            ' stay white.
            If listitemitter Mod 2 = 1 Then
                GeoLookupListView.Items(listitemitter).BackColor = Color.FromArgb(210, 210, 210)
            Else
                GeoLookupListView.Items(listitemitter).BackColor = Color.FromArgb(255, 255, 255)
            End If
        Next
        Cursor.Current = Cursors.Default
        UpdateStatusBar("Finished Loading Regions for " & GeoStateListBox.SelectedItems(0).SubItems(0).Text & " - " & GeoStateListBox.SelectedItems(0).SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' Needs exactly one selected region. Refresh and DoEvents repaint the form with the panels
    ''' hidden before PerformLocate runs on the UI thread with "G" and the region's postal code.
    ''' </summary>
    Private Sub GeoLookupListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeoLookupListView.DoubleClick
        If GeoLookupListView.SelectedItems.Count <> 1 Then Exit Sub
        GeoPanel.Hide()
        LocateOptionsPanel.Hide()
        Me.Refresh()
        Application.DoEvents()
        PerformLocate("G", GeoLookupListView.SelectedItems(0).SubItems(gllvPostalCode.Index).Text)
    End Sub

    Private Sub CancelGeoLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelGeoLookup.Click
        GeoPanel.Hide()
        LocateOptionsPanel.Hide()
    End Sub

    ''' <summary>
    ''' Each click connects to the server typed in IPOfSQLServer, and dbLegal records whether the
    ''' last attempt succeeded.
    ''' </summary>
    Private Sub VerifyConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyConnection.Click
        Try
            UpdateStatusBar("Connecting to database: " & Me.IPOfSQLServer.Text)
            ' Each click closes dbCN and replaces it with a new connection to the typed server, as
            ' the account in the settings. The dbCM created below is bound to this new connection.
            dbCN.Close()
            ' The server text goes into the connection string as typed, and the user ID and
            ' password come from the settings.
            dbCN = New SqlConnection("data source=" & Me.IPOfSQLServer.Text & ";initial catalog=DRASARIO;password=" & My.Settings.DRASARIOPassword & ";persist security info=True;user id=" & My.Settings.DRASARIOUserID & ";packet size=4096")
            dbCN.Open()
            UpdateStatusBar("Connected to database")
            dbCM = New SqlCommand("", dbCN)
            ' The controls are enabled and the settings and employees are loaded only when the
            ' previous state was not connected. A reconnect after a success skips this, but one
            ' after a failure repeats it.
            If dbLegal = False Then
                Me.SelectDRASARIOExchange.Enabled = True
                Me.SelectDRASARIOLocate.Enabled = True
                Me.SelectHistory.Enabled = True
                Me.SelectPartDetail.Enabled = True
                Me.SelectYardDetail.Enabled = True
                Me.AddEmployee.Enabled = True
                Me.EmployeeListView.Enabled = True
                Me.StoreNumber.Enabled = True
                Me.EmployeeID.Enabled = True
                Me.InitiateLocateImmideatley.Enabled = True
                LoadSettings()
                LoadEmployees()
            End If
            dbLegal = True
        Catch exc As SqlException
            MessageBox.Show(exc.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            UpdateStatusBar("ERROR: Unable to connect to MSDE/SQL Database Server: " & Me.IPOfSQLServer.Text)
            dbLegal = False
        End Try
    End Sub

    ''' <summary>
    ''' A Cancel result disposes the dialog and leaves the yard detail fields unchanged.
    ''' </summary>
    Private Sub ShowOtherDRASARIOName_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ShowOtherDRASARIOName.LinkClicked
        Dim datResp As DialogResult
        Dim datENLReq As New ENLNameRequest
        datResp = datENLReq.ShowDialog()
        If datResp = Windows.Forms.DialogResult.Cancel Then
            datENLReq.Dispose()
            Exit Sub
        End If
        ' Both values are read before the dialog is disposed.
        YardDetailENLName.Text = datENLReq.ENLName.Text
        YardDetailStoreNumber.Text = datENLReq.StoreNumber.Text
        datENLReq.Dispose()
        ' Runs only after both yard detail boxes hold the dialog's values.
        FinishLoadingENLRecord()
        datENLReq = Nothing
    End Sub

    ''' <summary>
    ''' Builds the ENL report from the yard detail name and store number. The preview is attached to
    ''' the report's Document before Run, and only then shown.
    ''' </summary>
    Private Sub YardDetailPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YardDetailPrintPreview.Click
        UpdateStatusBar("Loading ENL Record Report for " & YardDetailENLName.Text)
        Dim rptENLRecord As ActiveReport = New ReportENL(Me.YardDetailENLName.Text, Me.YardDetailStoreNumber.Text)
        rptENLRecord.Document.Name = "DRASARIO Parts Locator - ENL Record For: " & YardDetailENLName.Text
        Dim rptvwrPreview As New ReportPreview(rptENLRecord.Document)
        rptENLRecord.Run(True)
        rptvwrPreview.Show()
        UpdateStatusBar("ENL Record Report for " & YardDetailENLName.Text & " Loaded.  Ready.")
    End Sub

    Private Sub YardDetailPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YardDetailPrint.Click

    End Sub


    ''' <summary>
    ''' Each toggle flips its own control, so the three stay matched only if they start with the
    ''' same visibility.
    ''' </summary>
    Private Sub Label1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.DoubleClick
        TimeToFinish.Visible = Not TimeToFinish.Visible
        LocateFinishTime.Visible = Not LocateFinishTime.Visible
        LocateStartTime.Visible = Not LocateStartTime.Visible
    End Sub

    Private Sub HistoryPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryPrintPreview.Click
        UpdateStatusBar("Loading Locate History Report")
        Dim rptLocateHistory As ActiveReport = New ReportLocateHistory
        rptLocateHistory.Document.Name = "Locate History Report"
        Dim rptvwrPreview As New ReportPreview(rptLocateHistory.Document)
        rptLocateHistory.Run(True)
        rptvwrPreview.Show()
        UpdateStatusBar("DRASARIO Parts Locator Locate History Report Loaded.  Ready.")
    End Sub

    ''' <summary>
    ''' A double-click on either the splash panel or PictureBox3 hides the splash, and
    ''' PictureBox1_Click shows it again.
    ''' </summary>
    Private Sub SplashPanel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplashPanel.DoubleClick, PictureBox3.DoubleClick
        SplashPanel.Hide()
    End Sub

    Private Sub IPOfSQLServer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IPOfSQLServer.KeyDown
        ' Opens Form1 only for Ctrl+Alt+Shift+D pressed together while the server box has focus.
        If e.Alt = True And e.Shift = True And e.Control = True And e.KeyCode = Keys.D Then
            Form1.Visible = True
            Form1.ShowInTaskbar = True
            Form1.Show()
            Form1.BringToFront()
        End If
    End Sub

    Private Sub IPOfSQLServer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IPOfSQLServer.TextChanged
    End Sub
End Class

''' <summary>
''' Specifies how to sort listview items
''' </summary>
''' <remarks></remarks>
Friend Class ListViewItemComparer
    Implements IComparer
    ''' <summary>
    ''' Index of the sub-item whose text is compared, where 0 is the item's own text.
    ''' </summary>
    Private col As Integer

    Public Sub New()
        col = 0
    End Sub

    Public Sub New(ByVal column As Integer)
        col = column
    End Sub

    ''' <summary>
    ''' String.Compare is culture-sensitive text comparison, so digits sort as text, with "10"
    ''' before "9". An item with no sub-item at col throws.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
    End Function
End Class
