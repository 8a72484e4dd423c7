' Reads a saved text capture of a terminal screen, recognizes which screen it came from, and
' extracts a part code, model code, model year, interchange number and side code from fixed
' positions or labels. ParseCheckmateScreenData normalizes those values, builds an inventory
' number with TranslateCMtoHPartCode and ValidateInventoryNumber, and then reuses today's matching
' PartLookups row or inserts a new one. A reused row leads to LoadExchangeData or LoadLocateData,
' which fill ExchangeListBox. All methods share the dbCN connection and the dbCM and dbDR fields,
' so each reader is closed before the next command runs on the same connection.
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports AlvoRo.Utilities
Imports System.Math


Partial Public Class PartLocatorMain
    Inherits System.Windows.Forms.Form


#Region "Parse Checkmate Screen Data"
    ''' <summary>
    ''' Entry point for a lookup: any failure after the file is read is caught below, reported, and
    ''' closes the form.
    ''' </summary>
    Private Sub ParseCheckmateScreenData()

        ' The default capture file sits in PDPath, but when AlternateLocation.txt exists its first
        ' line replaces the whole capture path.
        Dim ScreenCaptureFileName As String = System.IO.Path.Combine(PDPath, "ScreenCapture.txt")
        Dim AlternateLocation As StreamReader
        If File.Exists(System.IO.Path.Combine(PDPath, "AlternateLocation.txt")) Then
            AlternateLocation = New StreamReader(System.IO.Path.Combine(PDPath, "AlternateLocation.txt"))
            ScreenCaptureFileName = AlternateLocation.ReadLine
            AlternateLocation.Close()
        End If

        If Not System.IO.File.Exists(ScreenCaptureFileName) Then
            UpdateStatusBar("Screen Caputre Data not found.  No part found to lookup.  Program Ready.")
            Exit Sub
        End If
        UpdateStatusBar("Extracting Inventory Number from Screen Capture")

        Dim ScreenCapture As New StreamReader(ScreenCaptureFileName)
        Dim ScreenLine(24) As String
        Dim i As Integer

        Dim ModelCode As String
        Dim ModelYear As String
        Dim ICNumber As String
        Dim CMPartCode As String
        Dim HPartCode As String

        CMPartCode = ""
        HPartCode = ""
        ICNumber = ""
        ModelYear = ""
        ModelCode = ""
        i = 0

        Do
            Try
                'read line of text and store it in the array
                ScreenLine(i) = ScreenCapture.ReadLine
            Catch 'if there was an error reading, usually because the end of the file was reached, cancle reading.
                Exit Do
            End Try
            i = i + 1

        Loop Until i > 23 ' limit program to processing only 24 lines of 80 characters per line.
        ScreenCapture.Close()

        ' The screen tests run in order and each calls Substring at fixed offsets, so a line too
        ' short for an earlier test throws into the outer Catch before later screens are tried.
        Try 'parsing File based upon screen type

            If ScreenLine(0) = "AlvoRo" Then
                CMPartCode = ScreenLine(4)
                HPartCode = ScreenLine(5)
                ModelCode = ScreenLine(3)
                ModelYear = ScreenLine(2)
                ICNumber = ScreenLine(6)


            ElseIf ScreenLine(3).Substring(1, 7) = "# Model" Then
                ScreenLine(1) = ScreenLine(1).Trim
                Try
                    Dim PartScreenLine As String
                    PartScreenLine = ScreenLine(1)
                    Do Until PartScreenLine.StartsWith("Part")
                        PartScreenLine = PartScreenLine.Substring(1)
                    Loop
                    If PartScreenLine.Length > 6 Then
                        ScreenLine(1) = PartScreenLine
                    End If
                Catch ex As Exception

                End Try


                ' Part code is characters 6 to 8 of the realigned line and the side code is
                ' character 12.
                CMPartCode = ScreenLine(1).Substring(6, 3)
                HPartCode = ScreenLine(1).Substring(12, 1)


                If HPartCode = "L" Or HPartCode = "R" Then
                Else
                    HPartCode = ""
                End If

                ' Labels are found with IndexOf; the value starts just past the label text, so 7
                ' skips "Model: " and 6 skips "Year: ".
                i = ScreenLine(1).IndexOf("Model: ")
                ModelCode = ScreenLine(1).Substring(i + 7, 6)

                i = ScreenLine(1).IndexOf("Year: ")
                ModelYear = ScreenLine(1).Substring(i + 6, 4)

                i = ScreenLine(1).IndexOf("Int #:")
                ' A position of 0 is treated the same as a missing label, leaving the interchange
                ' number empty.
                If i > 0 Then
                    Try
                        ' Takes nine characters; when the line ends sooner, Substring throws and
                        ' the rest of the line is used instead.
                        ICNumber = ScreenLine(1).Substring(i + 7, 9)
                    Catch
                        ICNumber = ScreenLine(1).Substring(i + 7)
                    End Try
                Else
                    ICNumber = ""
                End If

            ElseIf ScreenLine(0).Substring(30, 19) = "OrionExchange Finds" Then
                ScreenLine(2) = ScreenLine(2).Trim
                CMPartCode = ScreenLine(2).Substring(6, 3)

                i = ScreenLine(2).IndexOf("Model :")
                ModelCode = ScreenLine(2).Substring(i + 8, 6)

                i = ScreenLine(2).IndexOf("Year: ")
                ' This screen carries a two-digit year, which is widened to four digits after
                ' parsing.
                ModelYear = ScreenLine(2).Substring(i + 6, 2)

                i = ScreenLine(2).IndexOf("IC# ")
                If i > 0 Then
                    ICNumber = ScreenLine(2).Substring(i + 4)
                Else
                    ICNumber = ""
                End If


            ElseIf ScreenLine(0).Substring(27, 25) = "OrionExchange Yard Detail" Then
                ScreenLine(2) = ScreenLine(2).Trim
                CMPartCode = ScreenLine(2).Substring(6, 3)

                i = ScreenLine(2).IndexOf("Model :")
                ModelCode = ScreenLine(2).Substring(i + 8, 6)

                i = ScreenLine(2).IndexOf("Year: ")
                ModelYear = ScreenLine(2).Substring(i + 6, 2)

                i = ScreenLine(2).IndexOf("IC# ")
                If i > 0 Then
                    ICNumber = ScreenLine(2).Substring(i + 4)
                Else
                    ICNumber = ""
                End If

                i = ScreenLine(7).IndexOf("LH", 14, 32)
                If i > -1 Then
                    HPartCode = "L"
                Else
                    i = ScreenLine(7).IndexOf("RH", 14, 32)
                    If i > -1 Then
                        HPartCode = "R"
                    End If
                End If
            ElseIf ScreenLine(0).Substring(31, 18) = "View RTS Responses" Then
                CMPartCode = ScreenLine(3).Substring(24, 3)
                ModelCode = ScreenLine(3).Substring(31, 6)
                ModelYear = ScreenLine(3).Substring(39, 4)
                ICNumber = ScreenLine(3).Substring(53, 10).Trim

            ElseIf ScreenLine(0).Substring(0, 5) = "Model" Then
                CMPartCode = ScreenLine(1).Substring(18, 3)
                ModelCode = ScreenLine(0).Substring(18, 6)
                ModelYear = ScreenLine(0).Substring(69, 4)
                If ScreenLine(2).Length > 80 Then
                    ScreenLine(2) = ScreenLine(2).Substring(0, 80)
                End If
                ICNumber = Microsoft.VisualBasic.Right(ScreenLine(2), 10).Trim
                i = ScreenLine(3).IndexOf("LH", 18)
                If i > -1 Then
                    HPartCode = "L"
                Else
                    i = ScreenLine(3).IndexOf("RH", 18)
                    If i > -1 Then
                        HPartCode = "R"
                    End If
                End If
            ElseIf ScreenLine(3).Substring(0, 8) = "Tot_Sale" Then
                CMPartCode = ScreenLine(1).Substring(6, 3)
                ' The side code is taken raw from column 68; only an L or R is appended to the
                ' displayed part code later.
                HPartCode = ScreenLine(1).Substring(68, 1)
                ICNumber = ScreenLine(1).Substring(47, 9).Trim
            ElseIf ScreenLine(0).Substring(0, 13) = "Interchange #" Then
                ScreenLine(1) = ScreenLine(1).Trim
                CMPartCode = ScreenLine(1).Substring(6, 3)
                i = ScreenLine(1).IndexOf("Model:")
                ModelCode = ScreenLine(1).Substring(i + 7, 6)
                i = ScreenLine(1).IndexOf("Yr: ")
                ModelYear = ScreenLine(1).Substring(i + 4, 2)
                ICNumber = ScreenLine(0).Substring(16, 8).Trim

            ElseIf ScreenLine(0).Substring(34, 11) = "Enter Parts" Then
                CMPartCode = ScreenLine(2).Substring(7, 3)
                ' The interchange number runs from column 60 up to one character before "List";
                ' for example "List" at 70 gives length 9, covering columns 60 to 68.
                ICNumber = ScreenLine(11).Substring(60, ScreenLine(11).IndexOf("List") - 61)
                ModelYear = Mid(ScreenLine(2), 72, 2)
                ModelYear = Microsoft.VisualBasic.Right(ScreenLine(2).TrimEnd(), 2)
                i = ScreenLine(11).IndexOf("LH", 18)
                If i > -1 Then
                    HPartCode = "L"
                Else
                    i = ScreenLine(11).IndexOf("RH", 18)
                    If i > -1 Then
                        HPartCode = "R"
                    End If
                End If
            ElseIf ScreenLine(17).Substring(0, 13) = "LOG LOST SALE" Then
                CMPartCode = ScreenLine(0).Substring(1, 3)
                ICNumber = ScreenLine(0).Substring(5, 7).TrimEnd
                DisplayPartCode.Text = CMPartCode
                DisplayICNumber.Text = ICNumber
                DisplayInventoryNumber.Text = ScreenLine(0).Substring(0, 13).Trim(" ".ToCharArray)
                ISHYMS = True
                GoTo ScreenRecognized
            Else
                ' An unrecognized screen ends the lookup and closes the form without touching the
                ' database.
                MessageBox.Show("The screen found in the scren capture was not recognized.  Try a different screen.", _
                    "DRASARIO Exchange", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Warning, _
                    MessageBoxDefaultButton.Button1)
                Me.Close()
                Exit Sub
            End If

            ' clean up the captured screen variables

            If Not IsNumeric(ModelYear) Then ModelYear = ""

            ' Side markers typed after the number are dropped before the number is measured.
            ICNumber = ICNumber.Replace(" L", "").Replace(" R", "").Trim

            ' Letters A to E become punctuation so IsNumeric and CDbl cannot read them as part of
            ' a number, for instance E as an exponent; the mapping is reversed after padding.
            ICNumber = ICNumber.Replace("A", "~")
            ICNumber = ICNumber.Replace("B", "[")
            ICNumber = ICNumber.Replace("C", "]")
            ICNumber = ICNumber.Replace("D", "(")
            ICNumber = ICNumber.Replace("E", ")")

            ' Pads the numeric part to at least five digits while keeping up to two trailing
            ' letters: "123A" becomes "00123A", "12AB" becomes "00012AB" and "1234" becomes
            ' "01234"; "*U*" or a single character yields an empty number.
            If ICNumber = "*U*" Then
                ICNumber = ""
            ElseIf IsNumeric(ICNumber) Then
                ICNumber = Format(CDbl(ICNumber), "00000")
            ElseIf ICNumber.Length < 2 Then
                ICNumber = ""
            ElseIf IsNumeric(ICNumber.Substring(0, ICNumber.Length - 1)) Then
                ICNumber = Format(CDbl(ICNumber.Substring(0, ICNumber.Length - 1)), "00000") & _
                            Microsoft.VisualBasic.Right(ICNumber, 1)
            ElseIf ICNumber.Length < 3 Then
                ICNumber = ""
            ElseIf IsNumeric(ICNumber.Substring(0, ICNumber.Length - 2)) Then
                ICNumber = Format(CDbl(ICNumber.Substring(0, ICNumber.Length - 2)), "00000") & _
                            Microsoft.VisualBasic.Right(ICNumber, 2)
            End If

            ' Caps the result at seven characters, so "123456AB" becomes "123456A".
            If ICNumber.Length > 7 Then
                ICNumber = ICNumber.Substring(0, 7)
            End If

            ICNumber = ICNumber.Replace("~", "A")
            ICNumber = ICNumber.Replace("[", "B")
            ICNumber = ICNumber.Replace("]", "C")
            ICNumber = ICNumber.Replace("(", "D")
            ICNumber = ICNumber.Replace(")", "E")

            ' Two-digit years pivot at 50: "05" becomes "2005" and "98" becomes "1998".
            If ModelYear.Length = 2 Then
                If CInt(ModelYear) < 50 Then
                    ModelYear = "20" & ModelYear
                Else : ModelYear = "19" & ModelYear
                End If
            End If

            'add info to interface
            DisplayPartCode.Text = CMPartCode
            ' The part code is shown as, for example, "123-L" only for L or R; other side codes
            ' are not displayed.
            If HPartCode = "L" Or HPartCode = "R" Then
                DisplayPartCode.Text &= "-" & HPartCode
            End If
            DisplayModelYear.Text = ModelYear
            DisplayModelCode.Text = ModelCode
            DisplayICNumber.Text = ICNumber.Trim

' Every recognized screen, including the jump from the LOG LOST SALE branch, continues here with
' the display fields already set.
ScreenRecognized:

            'init dB connection
            If dbCN.State = ConnectionState.Closed Then dbCN.Open()

            'figure out what to do with the inventory number
            If ICNumber = "" Then
                ' Without an interchange number, the inventory number is built from model data:
                ' part code, ".", MMDC, and the last two digits of the year, which throws into the
                ' outer Catch if the year is shorter than three characters.
                UpdateStatusBar("No interchange number was found, constructing an alternate number")
                dbCM = New SqlCommand("SELECT ICModelID FROM ICModels WHERE CMModelCode = @ModelCode", dbCN)
                dbCM.Parameters.AddWithValue("@ModelCode", DisplayModelCode.Text)
                dbDR = dbCM.ExecuteReader
                If dbDR.Read() Then
                    Dim ICModelID As String = CStr(dbDR(0))
                    dbDR.Close()
                    ' The same command object is reused, so @ModelCode stays attached but the new
                    ' text ignores it.
                    dbCM.CommandText = "SELECT MMDC FROM HModels WHERE ICModelID = @ICModelID AND VehicleYear = @VehicleYear"
                    dbCM.Parameters.AddWithValue("@ICModelID", ICModelID)
                    dbCM.Parameters.AddWithValue("@VehicleYear", DisplayModelYear.Text)
                    dbDR = dbCM.ExecuteReader
                    If dbDR.Read Then
                        Dim MMDC As String = CStr(dbDR(0))
                        ' The reader must be closed before TranslateCMtoHPartCode runs its own
                        ' command on the shared connection.
                        dbDR.Close()
                        DisplayInventoryNumber.Text = TranslateCMtoHPartCode(CMPartCode) & "." & _
                            MMDC & _
                            DisplayModelYear.Text.Substring(2)
                    Else
                        dbDR.Close()
                        MessageBox.Show("The MMDC Code could not be found for this Interchange Model.  The lookup may product unexpected results.")
                    End If
                Else
                    dbDR.Close()
                    MessageBox.Show("The Interchange Model ID could not be found for this model code.  The lookup may produce unexpected results.")
                End If
            ElseIf ISHYMS = False Then
                ' First tries part code, "-", interchange number and side code; if that fails
                ' validation, the number without the side code is tried, and if both fail the
                ' field turns yellow but the unverified value is still used.
                DisplayInventoryNumber.Text = TranslateCMtoHPartCode(CMPartCode) & "-" & ICNumber & HPartCode.Trim

                If Not ValidateInventoryNumber(DisplayInventoryNumber.Text) Then
                    If ValidateInventoryNumber(TranslateCMtoHPartCode(CMPartCode) & "-" & ICNumber) Then
                        DisplayInventoryNumber.Text = TranslateCMtoHPartCode(CMPartCode) & "-" & ICNumber
                    Else
                        DisplayInventoryNumber.BackColor = Color.Yellow
                        UpdateStatusBar("The inventory number could not be verified against the database.  The lookup may produce unexpected results.")
                    End If
                End If
            End If
            UpdateStatusBar("Inventory Number extracted from Screen Capture")
            'Log part inquiry in database
            UpdateStatusBar("Saving Part Lookup to history database")
            ' An empty year is stored as "0" so the history row and the lookup below compare on a
            ' value.
            If DisplayModelYear.Text = "" Then DisplayModelYear.Text = "0"
            ' Looks for a lookup of the same inventory number, year and model code made since
            ' midnight today, so a repeat lookup on the same day reuses that row instead of adding
            ' one.
            dbCM = New SqlCommand("SELECT PartLookupID, TypeOfLocate FROM PartLookups WHERE InventoryNumber = @InventoryNumber" & _
             " AND ModelYear = @ModelYear" & _
             " AND ModelCode = @ModelCode" & _
            " AND DateTimeOfLookup > '" & Format(Now(), "MM/dd/yyyy") & " 12:00:00 AM'", dbCN)
            dbCM.Parameters.AddWithValue("@InventoryNumber", DisplayInventoryNumber.Text)
            dbCM.Parameters.AddWithValue("@ModelYear", DisplayModelYear.Text)
            dbCM.Parameters.AddWithValue("@ModelCode", DisplayModelCode.Text)
            dbDR = dbCM.ExecuteReader
            If dbDR.Read Then
                'retrun the partlookup id and get the locate data if it exists
                PartLookupID = CStr(dbDR(0))
                UpdateStatusBar("Retrieved part lookup from history database.  Part Lookup ID: " & PartLookupID)
                ' The lookup ID is also stored on the form's Tag.
                Me.Tag = PartLookupID
                'set values for output reports and varios info save events
                ExchangePerformed = True
                LAPerformed.Checked = False
                LBPerformed.Checked = False
                LGPerformed.Checked = False
                LPPerformed.Checked = False
                ' A TypeOfLocate of four spaces means no locate was recorded, and only exchange
                ' data is loaded; otherwise each letter A, B, G or P checks its box and the saved
                ' locate rows are loaded as well.
                If dbDR.Item("TypeOfLocate") <> "    " Then
                    If CStr(dbDR.Item("TypeOfLocate")).IndexOf("A") >= 0 Then LAPerformed.Checked = True
                    If CStr(dbDR.Item("TypeOfLocate")).IndexOf("B") >= 0 Then LBPerformed.Checked = True
                    If CStr(dbDR.Item("TypeOfLocate")).IndexOf("G") >= 0 Then LGPerformed.Checked = True
                    If CStr(dbDR.Item("TypeOfLocate")).IndexOf("P") >= 0 Then LPPerformed.Checked = True
                    dbDR.Close()
                    LoadLocateData()
                Else
                    dbDR.Close()
                    LoadExchangeData()
                End If
            Else
                dbDR.Close()
                ' Records a new lookup; the stored part code is the first three characters of the
                ' display, which drops any "-L" or "-R" suffix.
                dbCM = New SqlCommand("INSERT INTO PartLookups (InventoryNumber, ModelYear, ModelCode, CMPartCode, EmployeeID) VALUES (" & _
                 "@InventoryNumber, @ModelYear, @ModelCode, @CMPartCode, @EmployeeID)", dbCN)
                dbCM.Parameters.AddWithValue("@InventoryNumber", DisplayInventoryNumber.Text)
                dbCM.Parameters.AddWithValue("@ModelYear", DisplayModelYear.Text)
                dbCM.Parameters.AddWithValue("@ModelCode", DisplayModelCode.Text)
                dbCM.Parameters.AddWithValue("@CMPartCode", DisplayPartCode.Text.Substring(0, 3))
                dbCM.Parameters.AddWithValue("@EmployeeID", EmployeeID.Text)
                dbCM.ExecuteNonQuery()
                ' The new row's ID is read back as the highest PartLookupID for this inventory
                ' number; the other parameters left on dbCM are unused by this query.
                dbCM.CommandText = "SELECT TOP 1 PartLookupID FROM PartLookups WHERE InventoryNumber = @InventoryNumber ORDER BY PartLookupID DESC"
                dbDR = dbCM.ExecuteReader
                dbDR.Read()
                PartLookupID = CStr(dbDR(0))
                UpdateStatusBar("Saved part lookup to history database.  Part Lookup ID: " & PartLookupID)
                dbDR.Close()
            End If
            dbCN.Close()

        Catch ex As Exception
            UpdateStatusBar("ERROR extracting part information from Checkmate Screen Capture")
            MessageBox.Show("There was an error extracting the part information from your Checkmate Screen Capture", _
                "DRASARIO Parts Locator", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
            Me.Close()
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Maps a part code to the other code set through PartCodes and caches the last pair in
    ''' LastCMPartCode and LastHPartCode; a numeric code is returned unchanged, and asking again for
    ''' the same code returns the cached value without a query.
    ''' </summary>
    Private Function TranslateCMtoHPartCode(ByVal CMPartCode As String) As String
        UpdateStatusBar("Translating Checkmate to Hollander Part Code")

        If IsNumeric(CMPartCode) Then
            LastHPartCode = CMPartCode
            LastCMPartCode = CMPartCode
        ElseIf LastCMPartCode <> CMPartCode Then
            ' Opens the connection if needed and leaves it open for the caller.
            If dbCN.State = ConnectionState.Closed Then dbCN.Open()
            dbCM = New SqlCommand("SELECT HPartCode FROM PartCodes WHERE CMPartCode = @CMPartCode", dbCN)
            dbCM.Parameters.AddWithValue("@CMPartCode", CMPartCode)
            dbDR = dbCM.ExecuteReader
            Try
                ' With no matching row, Read returns False and reading the item throws, so an
                ' unknown code maps to "999" and is cached like a real result.
                dbDR.Read()
                LastHPartCode = CStr(dbDR.Item("HPartCode"))
                LastCMPartCode = CMPartCode
            Catch ex As Exception
                If dbDR.IsClosed = False Then dbDR.Close()
                LastCMPartCode = CMPartCode
                LastHPartCode = "999"
            End Try
            If dbDR.IsClosed = False Then dbDR.Close()
        End If
        UpdateStatusBar("Checkmate Part Code: " & CMPartCode & " = Hollander Part Code: " & LastHPartCode)
        Return LastHPartCode
    End Function

    ''' <summary>
    ''' Returns True only when ValidInventoryNumbers has a row for the number and its ICRevision
    ''' compares greater than or equal to "A"; a missing row makes the read throw and gives False.
    ''' </summary>
    Private Function ValidateInventoryNumber(ByVal InvNumToValidate As String) As Boolean
        UpdateStatusBar("Validating Inventory Number: " & InvNumToValidate)
        If dbCN.State = ConnectionState.Closed Then dbCN.Open()
        dbCM = New SqlCommand("SELECT ICRevision FROM ValidInventoryNumbers WHERE InventoryNumber = @InventoryNumber", dbCN)
        dbCM.Parameters.AddWithValue("@InventoryNumber", InvNumToValidate)
        dbDR = dbCM.ExecuteReader
        Dim InventoryNumberIsValid As Boolean
        Try
            dbDR.Read()
            If dbDR(0) >= "A" Then
                InventoryNumberIsValid = True
            Else : InventoryNumberIsValid = False
            End If
            dbDR.Close()
        Catch ex As Exception
            InventoryNumberIsValid = False
        End Try
        ' Covers the path where the exception skipped the Close inside the Try, so the shared
        ' reader is never left open.
        If dbDR.IsClosed = False Then dbDR.Close()
        UpdateStatusBar("Inventory Number " & InvNumToValidate & _
                        " was " & _
                        IIf(InventoryNumberIsValid = False, "NOT ", "") & _
                        "validated.")
        Return InventoryNumberIsValid
    End Function

#Region "Subs for displaying and loading listbox and text box data"
    ''' <summary>
    ''' Blanks the five display fields that ParseCheckmateScreenData fills.
    ''' </summary>
    Private Sub ClearPartDisplayInfo()
        DisplayPartCode.Text = ""
        DisplayModelYear.Text = ""
        DisplayModelCode.Text = ""
        DisplayICNumber.Text = ""
        DisplayInventoryNumber.Text = ""
    End Sub

    ''' <summary>
    ''' Replaces the list contents with every ExchangeInventory row whose inventory number matches
    ''' exactly or matches the number with every L and R removed, for example "123-00456L" also
    ''' matching "123-00456".
    ''' </summary>
    Private Sub LoadExchangeData()
        UpdateStatusBar("Loading Exchange Data For Inventory Number: " & DisplayInventoryNumber.Text)
        Cursor.Current = Cursors.WaitCursor
        ExchangeListBox.BeginUpdate()
        ExchangeListBox.Items.Clear()
        ' The array has one more slot than there are columns, and each column's Index picks its
        ' slot, so the column order on the control decides where each field lands.
        Dim LVText(ExchangeListBox.Columns.Count) As String
        Dim LVitem As New ListViewItem

        If dbCN.State = ConnectionState.Closed Then dbCN.Open()
        dbCM = New SqlCommand("SELECT ENLName, StoreNumber, InventoryID, Category, ModelYear, HModelName, Mileage, ConditionsAndOptions, ConditionCode, RetailPrice, WholesalePrice " & _
         "FROM ExchangeInventory WHERE (InventoryNumber = @InventoryNumber) OR (InventoryNumber = @BaseInventoryNumber)", dbCN)
        dbCM.Parameters.AddWithValue("@InventoryNumber", DisplayInventoryNumber.Text)
        dbCM.Parameters.AddWithValue("@BaseInventoryNumber", DisplayInventoryNumber.Text.Replace("L", "").Replace("R", ""))
        dbDR = dbCM.ExecuteReader
        Do While dbDR.Read()
            ' Cleared per row so no value from the previous row survives in an unfilled column
            ' such as the locate ID.
            Array.Clear(LVText, 0, ExchangeListBox.Columns.Count)
            ' Exchange rows are tagged "E" in the response column to tell them apart from locate
            ' rows.
            LVText(ExLVResponseType.Index) = "E"
            LVText(ExLVENLName.Index) = CStr(dbDR.Item("ENLName"))
            LVText(ExLVStoreNumber.Index) = CStr(dbDR.Item("StoreNumber"))
            LVText(ExLVInventoryID.Index) = CStr(dbDR.Item("InventoryID"))
            LVText(ExLVCategory.Index) = CStr(dbDR.Item("Category"))
            LVText(ExLVModelYear.Index) = CStr(dbDR.Item("ModelYear"))
            LVText(ExLVModelName.Index) = CStr(dbDR.Item("HModelName"))
            LVText(ExLVMileage.Index) = CStr(dbDR.Item("Mileage"))
            LVText(ExLVConditionCode.Index) = CStr(dbDR.Item("ConditionCode"))
            LVText(ExLVConditionsAndOptions.Index) = CStr(dbDR.Item("ConditionsAndOptions"))
            LVText(ExLVRetailPrice.Index) = CStr(dbDR.Item("RetailPrice"))
            LVText(ExLVWholesalePrice.Index) = CStr(dbDR.Item("WholesalePrice"))
            ' Prices are formatted as currency only when not empty, using the default number of
            ' decimal places.
            If LVText(ExLVRetailPrice.Index) <> "" Then LVText(ExLVRetailPrice.Index) = FormatCurrency(LVText(ExLVRetailPrice.Index), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            If LVText(ExLVWholesalePrice.Index) <> "" Then LVText(ExLVWholesalePrice.Index) = FormatCurrency(LVText(ExLVWholesalePrice.Index), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            LVitem = New ListViewItem(LVText)
            ExchangeListBox.Items.Add(LVitem)
        Loop

        dbDR.Close()
        ' Row colouring runs after all rows are added and before EndUpdate, so the list repaints
        ' once.
        ColorListBox()
        ExchangeListBox.EndUpdate()
        Cursor.Current = Cursors.Default
        UpdateStatusBar("Finished Loading Exchange Data For Inventory Number: " & DisplayInventoryNumber.Text)
        ExchangePerformed = True
    End Sub

    ''' <summary>
    ''' Shows the exchange rows first by calling LoadExchangeData, then appends the LocateInventory
    ''' rows saved for the current PartLookupID.
    ''' </summary>
    Private Sub LoadLocateData()
        UpdateStatusBar("Loading Locate Data For Part Lookup ID: " & PartLookupID)
        Cursor.Current = Cursors.WaitCursor
        ExchangeListBox.BeginUpdate()
        ExchangeListBox.Items.Clear()

        LoadExchangeData()

        Dim LVText(ExchangeListBox.Columns.Count) As String
        Dim LVitem As New ListViewItem

        If dbCN.State = ConnectionState.Closed Then dbCN.Open()
        dbCM = New SqlCommand("SELECT LocateType, ENLName, StoreNumber, InventoryID, Category, ModelYear, HModelName, Mileage, ConditionsAndOptions, ConditionCode, RetailPrice, WholesalePrice, LocateInventoryID " & _
         "FROM LocateInventory WHERE PartLookupID = @PartLookupID", dbCN)
        dbCM.Parameters.AddWithValue("@PartLookupID", PartLookupID)
        dbDR = dbCM.ExecuteReader
        Do While dbDR.Read()
            Array.Clear(LVText, 0, ExchangeListBox.Columns.Count)
            ' Locate rows carry their own LocateType in the response column instead of "E", plus a
            ' LocateInventoryID that exchange rows leave empty.
            LVText(ExLVResponseType.Index) = CStr(dbDR.Item("LocateType"))
            LVText(ExLVENLName.Index) = CStr(dbDR.Item("ENLName"))
            LVText(ExLVStoreNumber.Index) = CStr(dbDR.Item("StoreNumber"))
            LVText(ExLVInventoryID.Index) = CStr(dbDR.Item("InventoryID"))
            LVText(ExLVCategory.Index) = CStr(dbDR.Item("Category"))
            LVText(ExLVModelYear.Index) = CStr(dbDR.Item("ModelYear"))
            LVText(ExLVModelName.Index) = CStr(dbDR.Item("HModelName"))
            LVText(ExLVMileage.Index) = CStr(dbDR.Item("Mileage"))
            LVText(ExLVConditionCode.Index) = CStr(dbDR.Item("ConditionCode"))
            LVText(ExLVConditionsAndOptions.Index) = CStr(dbDR.Item("ConditionsAndOptions"))
            LVText(ExLVRetailPrice.Index) = CStr(dbDR.Item("RetailPrice"))
            LVText(ExLVWholesalePrice.Index) = CStr(dbDR.Item("WholesalePrice"))
            LVText(ExLVLocateInventoryID.Index) = CStr(dbDR.Item("LocateInventoryID"))
            If LVText(ExLVRetailPrice.Index) <> "" Then LVText(ExLVRetailPrice.Index) = FormatCurrency(LVText(ExLVRetailPrice.Index), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            If LVText(ExLVWholesalePrice.Index) <> "" Then LVText(ExLVWholesalePrice.Index) = FormatCurrency(LVText(ExLVWholesalePrice.Index), -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            LVitem = New ListViewItem(LVText)
            ExchangeListBox.Items.Add(LVitem)
        Loop
        dbDR.Close()
        ' Unlike LoadExchangeData, this closes the shared connection; later methods reopen it when
        ' they find it closed.
        dbCN.Close()
        ' Colouring runs again so it covers the exchange rows and the appended locate rows
        ' together.
        ColorListBox()

        ExchangeListBox.EndUpdate()
        Cursor.Current = Cursors.Default
        UpdateStatusBar("Finished Loading Locate Data For Part Lookup ID: " & PartLookupID & ", Inventory Number: " & DisplayInventoryNumber.Text)
        ExchangePerformed = True
    End Sub
#End Region



End Class
