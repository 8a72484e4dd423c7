' Runs the form's startup, sends part locate requests and switches between the result panels. On
' load, the form shows its splash panel and stacks the content panels in one spot. If no server
' address is saved, it looks one up through a support-database stored procedure; it then verifies
' the connection and either parses screen data from the command line or clipboard, or sends the
' user to Settings. PerformLocate posts an XML request over HTTP and saves the reply to
' response.xml. It inserts each returned row into LocateInventory, records which locate types have
' run in PartLookups, and reloads the grid. Several methods share dbCN, dbCM and dbDR, so a reader
' must be closed before the next command runs on the same connection.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Tuple
Imports System.Convert
Imports DataDynamics.ActiveReports
Imports System.IO


Partial Public Class PartLocatorMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters here: the splash panel is painted first, the connection is settled next,
    ''' and dbLegal then decides which screen the user lands on.
    ''' </summary>
    Private Sub PartLocatorMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Force Splash Screen On Top Of Everything
        SplashPanel.Top = 0
        SplashPanel.Left = 0

        ' Showing and refreshing at this point paints the splash panel before the slow connection
        ' work below blocks the UI thread.
        Show()
        Refresh()

        'Set Other Panels To Appropriate Position, Covering The Form1 Panel
        PanelHistory.Top = 96
        PanelHistory.Left = 0
        PanelPartDetail.Top = 96
        PanelPartDetail.Left = 0
        PanelResponseSummaries.Top = 96
        PanelResponseSummaries.Left = 0
        PanelSettings.Top = 96
        PanelSettings.Left = 0
        PanelYardDetail.Top = 96
        PanelYardDetail.Left = 0

        'Set Dates To Now
        HistoryBeginDate.Value = Now
        HistoryEndDate.Value = Now

        'Force To Load Settings Screen First Time
        If My.Settings.SQLDBURL = "" Then
            Show()
            Hide()
            Dim MastersDRASARIOName As String = InputBox("The Address of the Local Master DRASARIO PC Was Not Found.  Please enter your DRASARIO Name to retrieve the address automatically.", "Enter DRASARIO Name", "")
            Hide()
            If MastersDRASARIOName <> "" Then
                UpdateStatusBar("Connecting To Support Database Server")
                Dim SupportCN As New SqlConnection(My.Settings.SupportConnectionString)
                SupportCN.Open()
                UpdateStatusBar("Connected to Support Database Server.  Looking Up Master PC Address")
                Dim SupportCM As New SqlCommand("GetServerNameByDRASARIOName", SupportCN) With {.CommandType = CommandType.StoredProcedure}
                SqlCommandBuilder.DeriveParameters(SupportCM)
                ' The DRASARIO name is upper-cased before the lookup.
                SupportCM.Parameters("@DRASARIOName").Value = MastersDRASARIOName.ToUpper
                SupportCM.ExecuteNonQuery()
                ' The output parameter can only be read after ExecuteNonQuery has run. It is
                ' copied into the text box and saved to settings, so later launches skip this
                ' branch.
                Me.IPOfSQLServer.Text = SupportCM.Parameters("@ServerName").Value
                SupportCN.Close()
                My.Settings.SQLDBURL = SupportCM.Parameters("@ServerName").Value
                My.Settings.Save()
            Else
                MessageBox.Show("The Address Of The SQL/MSDE Server on the Local Master DRASARIO PC was not found.  Please enter it first.", "Initial Setup Needed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
            ' If the user cancelled the prompt and the address box is still empty, verification is
            ' skipped, and dbLegal is read below without a new check.
            If Me.IPOfSQLServer.Text <> "" Then
                Show()
                BringToFront()
                Refresh()
                VerifyConnection_Click(Me, Nothing)
            End If
        Else
            VerifyConnection_Click(Me, Nothing)
        End If

        If dbLegal Then
            'Parse Clipboard For Lookups
            If LoadFromClipboard Or Command().ToUpper = "/CLIPBOARD" Then
                Dim OutputFile As New StreamWriter(Path.Combine(Utilities.PDPath, "ScreenCapture.txt"))
                OutputFile.WriteLine(Clipboard.GetDataObject().GetData(DataFormats.Text))
                OutputFile.Close()
            End If
            If LoadFromClipboard Or Command() = "/Lookup" Or Command().ToUpper = "/CLIPBOARD" Then
                ParseCheckmateScreenData()

                'Set Focus To Locate Reports
                Me.SelectDRASARIOExchange.Checked = True

                ' An automatic locate of type "A" runs only when the option is ticked and an "A"
                ' locate has not already been flagged for this lookup.
                If InitiateLocateImmideatley.Checked = True And LAPerformed.Checked = False Then
                    PerformLocate("A")
                End If
            Else
                'Set Focus To Settings Screen
                Me.SelectSettings.Checked = True
            End If
        Else
            ' Without a working connection, only the Settings screen can be reached, so the user
            ' can correct the server address and verify again.
            Me.SelectSettings.Checked = True
            Me.SelectDRASARIOExchange.Enabled = False
            Me.SelectDRASARIOLocate.Enabled = False
            Me.SelectHistory.Enabled = False
            Me.SelectPartDetail.Enabled = False
            Me.SelectYardDetail.Enabled = False
            UpdateStatusBar("ERROR: Unable to connect to database, ensure path to server, and then click verify connection.")
        End If

        ' The file version of the running assembly is appended to the caption, for example "  v"
        ' followed by that version text.
        Me.Text = Me.Text & "  v" & FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileVersion

        'Identify That Locate Performed Today For This Lookup Number
        If Tag = PartLookupID Then
            UpdateStatusBar("Locate results loaded from a prior lookup of this part performed today.")
        End If

        ' The splash panel stays up until every branch above has finished, including a possible
        ' automatic locate.
        SplashPanel.Hide()
        Me.Show()

        'Set Fetured Controls To Proper Anchors
        PanelResponseSummaries.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        StatusBar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Label1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
    End Sub

    ''' <summary>
    ''' Uses the shared dbCM, so its connection must already be open. The table is expected to hold
    ''' at least one row, and only the first row is read.
    ''' </summary>
    Sub LoadSettings() ' LOADS SETTINGS
        dbCM.CommandText = "SELECT * FROM DRASARIOSettings"
        dbDR = dbCM.ExecuteReader()
        ' Only the first row of DRASARIOSettings is used.
        dbDR.Read()

        'Load Data Conent
        Try
            ' If the stored index is missing, null or out of range, the combo box falls back to
            ' its first entry.
            Me.IMSType.SelectedIndex = dbDR.Item("IMSType")
        Catch
            Me.IMSType.SelectedIndex = 0
        End Try

        ' Stored values go through DataHex.DecryptText before they are shown. Only the
        ' DRASARIOName decrypt has its own error message; failures in the other fields propagate
        ' to the caller.
        Me.DRASARIOServerASPURL.Text = DataHex.DecryptText(dbDR.Item("ASPURL"))
        Me.ASPUN.Text = DataHex.DecryptText(dbDR.Item("ASPUN"))
        Me.ASPPW.Text = DataHex.DecryptText(dbDR.Item("ASPPW"))

        Try
            Me.ENLName.Text = DataHex.DecryptText(dbDR.Item("DRASARIOName"))
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "DRASARIO Name")
        End Try
        Me.DRASARIOVerificationCode.Text = DataHex.DecryptText(dbDR.Item("DRASARIONameVerificationCode"))
        ' The reader must be closed before dbCM can run another command on the same connection.
        dbDR.Close()
    End Sub

    Private Sub DRASARIOServerASPURL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DRASARIOServerASPURL.KeyDown
        ' Shift+F7 clears the masking character, so the URL text box shows its contents in plain
        ' text.
        If e.Shift = True And e.KeyCode = Keys.F7 Then
            Me.DRASARIOServerASPURL.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' LocateType is expected to be "A", "B", "G" or "P"; those four letters set the matching
    ''' Performed flag after the insert loop. PostalCode defaults to empty and is sent as an empty
    ''' element.
    ''' </summary>
    Private Sub PerformLocate(ByVal LocateType As String, Optional ByVal PostalCode As String = "")
        'Stamp Start Time
        Me.LocateStartTime.Text = Now
        Me.LocateStartTime.Refresh()

        'Set Cursor To Wait Spinner
        Me.Cursor = Cursors.WaitCursor

        'Create XML For Lookup
        UpdateStatusBar("Creating XML file to send to DRASARIO Locate Server for Inventory Number: " & Me.DisplayInventoryNumber.Text)

        ' Each free-text value is passed through SecurityElement.Escape, so a model name such as
        ' "A&B" is sent as "A&amp;B". LocateType is inserted as given, and the Date attribute uses
        ' the MM/dd/yyyy format.
        Dim RequestXml As String = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & "?>" & vbCrLf
        RequestXml = RequestXml & "<Message Type=" & Chr(34) & "Locate" & Chr(34) & " Date=" & Chr(34) & Format(Now, "MM/dd/yyyy") & Chr(34) & ">" & vbCrLf
        RequestXml = RequestXml & "<Origin>" & System.Security.SecurityElement.Escape(ENLName.Text) & "</Origin>" & vbCrLf
        RequestXml = RequestXml & "<Carline>" & vbCrLf
        RequestXml = RequestXml & "<Name>" & System.Security.SecurityElement.Escape(DisplayModelCode.Text) & "</Name>" & vbCrLf
        RequestXml = RequestXml & "<Year>" & System.Security.SecurityElement.Escape(DisplayModelYear.Text) & "</Year>" & vbCrLf
        RequestXml = RequestXml & "</Carline>" & vbCrLf
        RequestXml = RequestXml & "<Store>" & System.Security.SecurityElement.Escape(StoreNumber.Text) & "</Store>" & vbCrLf
        RequestXml = RequestXml & "<InventoryNumber>" & System.Security.SecurityElement.Escape(DisplayInventoryNumber.Text) & "</InventoryNumber>" & vbCrLf
        RequestXml = RequestXml & "<PostalCode>" & System.Security.SecurityElement.Escape(PostalCode) & "</PostalCode>" & vbCrLf
        RequestXml = RequestXml & "<GeoCode>0</GeoCode>" & vbCrLf
        RequestXml = RequestXml & "<SearchMethod>" & LocateType & "</SearchMethod>" & vbCrLf
        RequestXml = RequestXml & "</Message>" & vbCrLf

        ' A copy of the request overwrites tosend.xml (append is False) before anything is sent.
        Dim LocalOutputFile As New StreamWriter(Path.Combine(Utilities.PDPath, "tosend.xml"), False)
        LocalOutputFile.WriteLine(RequestXml)
        LocalOutputFile.Close()
        LocalOutputFile = Nothing
        UpdateStatusBar("XML file created")

        'Send XML To DRASARIO Locate Server
        UpdateStatusBar("Sending XML Request to DRASARIO Locate Server for Inventory Number: " & Me.DisplayInventoryNumber.Text)

        'Make A Web Request For The Required Inventory Number At The DRASARIO Locate Server
        Dim Locate As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(Me.DRASARIOServerASPURL.Text)

        ' Set type to POST
        Locate.Method = "POST"

        Locate.Credentials = New System.Net.NetworkCredential(Me.ASPUN.Text, Me.ASPPW.Text)

        ' Set the content type of the data being posted to XML
        Locate.ContentType = "text/xml"

        ' Set the content length of the string being posted
        Locate.ContentLength = RequestXml.Length

        Dim post As System.Net.HttpWebResponse
        Dim receivestream As System.IO.Stream
        Dim readstream As System.IO.StreamReader

        Dim File As System.IO.StreamWriter
        Dim RetrievedXml As String = ""

        Dim ByteSourceText As Byte()
        Dim Encode As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        ByteSourceText = Encode.GetBytes(RequestXml)

        ' Get the request stream.
        Dim ObjStream As System.IO.Stream
        ' The request stream must be written and closed before GetResponse is called, or the
        ' declared content length is not met.
        ObjStream = Locate.GetRequestStream()

        ' Write the data 
        ObjStream.Write(ByteSourceText, 0, ByteSourceText.Length)
        ObjStream.Close()

        ' Send Request To DRASARIO And Set Receiver
        UpdateStatusBar("Receiving XML Response File from DRASARIO Locate Server for Inventory Number: " & Me.DisplayInventoryNumber.Text)
        ' GetResponse is the point where the request is actually sent. An HTTP error status raises
        ' a WebException here, and this method does not catch it.
        post = Locate.GetResponse()

        ' Get the stream associated with the response.
        receivestream = post.GetResponseStream()

        ' Pipes the stream to a higher level stream reader with the required encoding format. 
        readstream = New System.IO.StreamReader(receivestream, System.Text.Encoding.ASCII)

        ' Write The Output XML File
        File = New System.IO.StreamWriter(Path.Combine(Utilities.PDPath, "response.xml"), False)

        ' Write Response To XML File
        File.WriteLine(readstream.ReadToEnd)
        File.Close()
        ' Closing the response frees its connection for the next locate.
        post.Close()
        UpdateStatusBar("Received XML Response File from DRASARIO Locate Server for Inventory Number: " & Me.DisplayInventoryNumber.Text)

        'Get Response Reader and Get Response File Type
        Dim ResponseRecevied As New StreamReader(Path.Combine(Utilities.PDPath, "response.xml"))
        ResponseRecevied.ReadLine()
        RetrievedXml = ResponseRecevied.ReadLine
        ResponseRecevied.Close()
        ResponseRecevied = Nothing
        If RetrievedXml Is Nothing Then
            UpdateStatusBar("ERROR No File was Received from DRASARIO Server, check your interent connection")
            Me.Cursor = Cursors.Default
            Exit Sub
        ElseIf RetrievedXml.StartsWith("<Message Type=" & Chr(34) & "Error" & Chr(34) & ">") Then
            ' The text after "<Description>" (13 characters) is shown first. The second call drops
            ' the first character of the status text and the last 24 characters, which is the
            ' length of "</Description></Message>".
            UpdateStatusBar("ERROR From Locate Server Received: " & RetrievedXml.Substring(RetrievedXml.IndexOf("<Description>") + 13))
            UpdateStatusBar(StatusBar.Text.Substring(1).Substring(0, StatusBar.Text.Length - 25))
            Me.Cursor = Cursors.Default
            Exit Sub
        ElseIf RetrievedXml.StartsWith("<Message Type=" & Chr(34) & "LocateResults" & Chr(34) & "><NoPartsFound>") Then
            ' In the same way, the text after "<NoPartsFound>" (14 characters) is shown. The
            ' second call then drops one leading character and 25 trailing ones, the length of
            ' "</NoPartsFound></Message>".
            UpdateStatusBar(RetrievedXml.Substring(RetrievedXml.IndexOf("<NoPartsFound>") + 14))
            UpdateStatusBar(StatusBar.Text.Substring(1).Substring(0, StatusBar.Text.Length - 26))
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'Create A Dataset To Work With And Load The Response XML Into It
        Dim dataset As New DataSet
        ' ReadXml infers the tables from the reply, and the insert loop reads the table named
        ' LocateResponse.
        dataset.ReadXml(Path.Combine(Utilities.PDPath, "response.xml"))

        'Post Txs Into Database
        UpdateStatusBar("Loading Locate responses into database")

        'Open Database If Not Already Available
        If dbCN.State = ConnectionState.Closed Then
            Try
                dbCN.Open()
            Catch myerror As SqlException
                MessageBox.Show(myerror.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
        End If

        'Reset Command Object
        dbCM = New SqlCommand("", dbCN)

        'Handle Different Response Type
        Dim RowNumber As Integer
        Dim InsertCommand As String
        ' Each row is inserted separately with named parameters. The statement text is rebuilt on
        ' every pass but is the same each time.
        For RowNumber = 0 To dataset.Tables("LocateResponse").Rows.Count - 1
            InsertCommand = "INSERT INTO LocateInventory (PartLookupID, ENLName, StoreNumber, InventoryID, Category, "
            InsertCommand = InsertCommand & "InventoryNumber, ModelYear, HModelName, StockNumber, VIN, Mileage, ConditionsAndOptions, "
            InsertCommand = InsertCommand & "ConditionCode, BodyCode, RetailPrice, WholesalePrice, DateAcquired, LocateType) VALUES ("
            InsertCommand = InsertCommand & "@PartLookupID, @ENLName, @StoreNumber, @InventoryID, @Category, @InventoryNumber, @ModelYear, @HModelName, "
            InsertCommand = InsertCommand & "@StockNumber, @VIN, @Mileage, @ConditionsAndOptions, @ConditionCode, @BodyCode, @RetailPrice, @WholesalePrice, "
            InsertCommand = InsertCommand & "@DateAcquired, @LocateType)"

            ' Prices arrive in hundredths and are scaled here before insert: "1250" is stored back
            ' as 12.5. An empty price becomes "0" and is not scaled.
            If dataset.Tables("LocateResponse").Rows(RowNumber).Item("WholesalePrice") = "" Then
                dataset.Tables("LocateResponse").Rows(RowNumber).Item("WholesalePrice") = "0"
            Else
                dataset.Tables("LocateResponse").Rows(RowNumber).Item("WholesalePrice") = dataset.Tables("LocateResponse").Rows(RowNumber).Item("WholesalePrice") / 100
            End If

            If dataset.Tables("LocateResponse").Rows(RowNumber).Item("RetailPrice") = "" Then
                dataset.Tables("LocateResponse").Rows(RowNumber).Item("RetailPrice") = "0"
            Else
                dataset.Tables("LocateResponse").Rows(RowNumber).Item("RetailPrice") = dataset.Tables("LocateResponse").Rows(RowNumber).Item("RetailPrice") / 100
            End If

            ' Mileage is only defaulted when empty and is never scaled.
            If dataset.Tables("LocateResponse").Rows(RowNumber).Item("Mileage") = "" Then
                dataset.Tables("LocateResponse").Rows(RowNumber).Item("Mileage") = "0"
            End If

            ' LocateValue turns empty numeric fields into "0" and leaves empty text fields empty.
            Dim ResponseRow As DataRow = dataset.Tables("LocateResponse").Rows(RowNumber)
            dbCM.Parameters.Clear()
            dbCM.Parameters.AddWithValue("@PartLookupID", PartLookupID)
            dbCM.Parameters.AddWithValue("@ENLName", LocateValue(ResponseRow, "DrasarioNm", False))
            dbCM.Parameters.AddWithValue("@StoreNumber", LocateValue(ResponseRow, "StoreNbr", True))
            dbCM.Parameters.AddWithValue("@InventoryID", LocateValue(ResponseRow, "InventoryItemNbr", True))
            dbCM.Parameters.AddWithValue("@Category", LocateValue(ResponseRow, "InventoryCategoryCd", False))
            dbCM.Parameters.AddWithValue("@InventoryNumber", LocateValue(ResponseRow, "InventoryNbr", False))
            dbCM.Parameters.AddWithValue("@ModelYear", LocateValue(ResponseRow, "CarlineYear", True))
            dbCM.Parameters.AddWithValue("@HModelName", LocateValue(ResponseRow, "CarlineNm", False))
            dbCM.Parameters.AddWithValue("@StockNumber", LocateValue(ResponseRow, "StockTicketNbr", False))
            dbCM.Parameters.AddWithValue("@VIN", LocateValue(ResponseRow, "VIN", False))
            dbCM.Parameters.AddWithValue("@Mileage", LocateValue(ResponseRow, "Mileage", True))
            dbCM.Parameters.AddWithValue("@ConditionsAndOptions", LocateValue(ResponseRow, "ConditionsAndOptions", False))
            dbCM.Parameters.AddWithValue("@ConditionCode", LocateValue(ResponseRow, "ConditionCode", False))
            dbCM.Parameters.AddWithValue("@BodyCode", LocateValue(ResponseRow, "BodyCode", False))
            dbCM.Parameters.AddWithValue("@RetailPrice", LocateValue(ResponseRow, "RetailPrice", True))
            dbCM.Parameters.AddWithValue("@WholesalePrice", LocateValue(ResponseRow, "WholesalePrice", True))
            dbCM.Parameters.AddWithValue("@DateAcquired", LocateValue(ResponseRow, "AcquiredDate", False))
            ' The stored type carries an "L" prefix, so a type "A" locate is saved as "LA".
            dbCM.Parameters.AddWithValue("@LocateType", "L" & LocateType)

            ' A failed insert shows a message with the statement, and the loop continues with the
            ' next row instead of stopping.
            Try
                dbCM.CommandText = InsertCommand
                dbCM.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.ToString & vbCrLf & vbCrLf & InsertCommand, "ERROR In Insert Locate Row")
            End Try
        Next

        'Update Flag To All All Done
        If LocateType = "A" Then
            LAPerformed.Checked = True
        ElseIf LocateType = "B" Then
            LBPerformed.Checked = True
        ElseIf LocateType = "G" Then
            LGPerformed.Checked = True
        ElseIf LocateType = "P" Then
            LPPerformed.Checked = True
        End If

        'Set PartLayout To Reflect All Locates As Being Complete
        If dbCN.State = ConnectionState.Closed Or dbCN.State = ConnectionState.Broken Then
            'Open Database If Closed
            dbCN.Open()
        End If
        dbCM.Parameters.Clear()
        ' TypeOfLocate is four characters, with each letter in a fixed slot or a space: after "A"
        ' and "G" locates it becomes "A G ".
        dbCM.CommandText = "UPDATE PartLookups SET TypeOfLocate = '" & IIf(LAPerformed.Checked, "A", " ") & IIf(LBPerformed.Checked, "B", " ") & IIf(LGPerformed.Checked, "G", " ") & IIf(LPPerformed.Checked, "P", " ") & "' WHERE PartLookupID = " & PartLookupID
        dbCM.ExecuteNonQuery()

        'Load Ex Data
        LoadLocateData()

        'Set Final Footer
        UpdateStatusBar("DRASARIO Locate completed and results loaded into grid")

        'Set Cursor To Normal
        Me.Cursor = Cursors.Default

        'Stamp Finish Time
        Me.LocateFinishTime.Text = Now
        Me.LocateFinishTime.Refresh()

        'Stamp Elapsed Time
        Me.TimeToFinish.Text = DateDiff(DateInterval.Second, CDate(Me.LocateStartTime.Text), CDate(Me.LocateFinishTime.Text))
        Me.TimeToFinish.Refresh()
    End Sub

    ''' <summary>
    ''' Concatenating with "" turns a null database value into an empty string. When numeric is
    ''' True, an empty result becomes "0" so numeric columns receive a number.
    ''' </summary>
    Private Shared Function LocateValue(ByVal row As DataRow, ByVal column As String, ByVal numeric As Boolean) As String
        Dim value As String = "" & row.Item(column)
        If numeric AndAlso value = "" Then Return "0"
        Return value
    End Function

    ''' <summary>
    ''' Odd-indexed rows get light grey and even-indexed rows get white, so row 0 is white and row 1
    ''' is grey.
    ''' </summary>
    Private Sub ColorListBox()
        'Loop Through All Rows
        Dim LoopVariable As Integer
        For LoopVariable = 0 To Me.ExchangeListBox.Items.Count - 1
            If LoopVariable Mod 2 = 1 Then
                Me.ExchangeListBox.Items(LoopVariable).BackColor = System.Drawing.Color.FromArgb(210, 210, 210)
            Else
                Me.ExchangeListBox.Items(LoopVariable).BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Exchange results are loaded only while ExchangePerformed is False, so switching back to this
    ''' panel does not query again.
    ''' </summary>
    Private Sub SelectDRASARIOExchange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDRASARIOExchange.CheckedChanged
        If SelectDRASARIOExchange.Checked = True Then
            Me.PanelResponseSummaries.Show()
            If Not ExchangePerformed Then LoadExchangeData()
            Me.ExchangeListBox.Focus()
        Else
            Me.PanelResponseSummaries.Hide()
        End If
    End Sub
    ''' <summary>
    ''' The locate view shares the results panel with the exchange view. Unchecking it also hides
    ''' LocateOptionsPanel.
    ''' </summary>
    Private Sub SelectDRASARIOLocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDRASARIOLocate.CheckedChanged
        If SelectDRASARIOLocate.Checked = True Then
            Me.PanelResponseSummaries.Show()
            Me.Refresh()
            Me.ExchangeListBox.Focus()
        Else
            Me.PanelResponseSummaries.Hide()
            Me.LocateOptionsPanel.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Needs a selected row and uses only the first selected item. Rows with response type "E" are
    ''' read from ExchangeInventory by name and inventory ID; all other rows are read from
    ''' LocateInventory by its own ID.
    ''' </summary>
    Private Sub SelectPartDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectPartDetail.CheckedChanged
        If SelectPartDetail.Checked = True Then
            Me.PanelPartDetail.Show()
            ' The panel is shown before this check, so with nothing selected the fields keep their
            ' previous values.
            If ExchangeListBox.SelectedIndices.Count < 1 Then Exit Sub
            Dim item As ListViewItem = Me.ExchangeListBox.SelectedItems(0)

            YardDetailENLName.Text = item.SubItems(Me.ExLVENLName.Index).Text
            YardDetailStoreNumber.Text = item.SubItems(Me.ExLVStoreNumber.Index).Text

            'Initialize Recordset
            If dbCN.State = ConnectionState.Closed Then 'Make Sure Connection Is Open Before Running Commands On It
                Try
                    dbCN.Open()
                Catch myerror As SqlException
                    MessageBox.Show(myerror.Message, "Error In Database Open", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End Try
            End If
            If item.SubItems(Me.ExLVResponseType.Index).Text = "E" Then
                dbCM = New SqlClient.SqlCommand("SELECT * FROM ExchangeInventory WHERE ENLName = @ENLName AND InventoryID = @InventoryID", dbCN)
                dbCM.Parameters.AddWithValue("@ENLName", item.SubItems(Me.ExLVENLName.Index).Text)
                dbCM.Parameters.AddWithValue("@InventoryID", item.SubItems(Me.ExLVInventoryID.Index).Text)
            Else
                dbCM = New SqlClient.SqlCommand("SELECT * FROM LocateInventory WHERE LocateInventoryID = @LocateInventoryID", dbCN)
                dbCM.Parameters.AddWithValue("@LocateInventoryID", item.SubItems(Me.ExLVLocateInventoryID.Index).Text)
            End If
            ' Only the first matching row is read into the detail fields.
            dbDR = dbCM.ExecuteReader
            dbDR.Read()

            PartDetailENLName.Text = dbDR.Item("ENLName")
            PartDetailStoreNumber.Text = dbDR.Item("StoreNumber")

            PartDetailInventoryNumber.Text = dbDR.Item("InventoryNumber")
            PartDetailCategory.Text = dbDR.Item("Category")
            PartDetailModelYear.Text = dbDR.Item("ModelYear")
            PartDetailModelName.Text = dbDR.Item("HModelName")

            PartDetailVIN.Text = dbDR.Item("VIN")
            PartDetailConditionsAndOptions.Text = dbDR.Item("ConditionsAndOptions")
            PartDetailMileage.Text = dbDR.Item("Mileage")

            PartDetailConditionCode.Text = dbDR.Item("ConditionCode")
            PartDetailBodyCode.Text = dbDR.Item("BodyCode")
            PartDetailWholesalePrice.Text = dbDR.Item("WholesalePrice")
            PartDetailRetailPrice.Text = dbDR.Item("RetailPrice")
            PartDetailDateAcquired.Text = dbDR.Item("DateAcquired")

            PartDetailStockNumber.Text = dbDR.Item("StockNumber")

            ' Both the reader and the connection are closed, so later users of dbCN must reopen
            ' it, as PerformLocate and this handler do when its state is Closed.
            dbDR.Close()
            dbCN.Close()
        Else
            Me.PanelPartDetail.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Copies the name and store from the first selected row, then FinishLoadingENLRecord fills the
    ''' rest of the yard panel.
    ''' </summary>
    Private Sub SelectYardDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectYardDetail.CheckedChanged
        If SelectYardDetail.Checked = True Then
            Me.PanelYardDetail.Show()
            ' With nothing selected, the panel is shown without refreshing its fields.
            If ExchangeListBox.SelectedIndices.Count < 1 Then Exit Sub
            Dim item As ListViewItem = Me.ExchangeListBox.SelectedItems(0)

            YardDetailENLName.Text = item.SubItems(Me.ExLVENLName.Index).Text
            YardDetailStoreNumber.Text = item.SubItems(Me.ExLVStoreNumber.Index).Text

            Me.FinishLoadingENLRecord()
        Else
            Me.PanelYardDetail.Hide()
        End If
    End Sub
End Class
