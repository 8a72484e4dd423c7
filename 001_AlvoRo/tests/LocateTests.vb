Imports System.IO

''' <summary>Locates through the DRASARIO locate server stand-in, and the reports.</summary>
Public Class LocateTests

    ''' <summary>
    ''' Reads the form's non-public instance field PartLookupID by reflection, then selects that
    ''' lookup's TypeOfLocate from PartLookups. The id is concatenated straight into the SQL text,
    ''' so it must render as a plain value.
    ''' </summary>
    Private Shared Function TypeOfLocate(ByVal form As PartLocatorMain) As String
        Dim id = GetType(PartLocatorMain).GetField("PartLookupID", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form)
        Return CStr(Scalar("SELECT TypeOfLocate FROM PartLookups WHERE PartLookupID = " & id))
    End Function

    <Fact>
    Public Sub AreaLocateStoresAndShowsTheStateYards()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, "AlvoRo", "", "2003", "CAMRY", "TRA", "L", "12345")
                Click(form, "DoLA")
                ' Keeps only the exchange rows whose response-type column reads "LA", so rows of
                ' any other response type stay out of the checks below.
                Dim rows = form.ExchangeListBox.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(form.ExLVResponseType.Index).Text = "LA").ToList()
                ' Distinct and OrderBy make the check independent of how many rows each yard
                ' returns and of the list's order.
                Assert.Equal({"ACMEAUTO", "NORTHPART"}, rows.Select(Function(i) i.SubItems(form.ExLVENLName.Index).Text).Distinct().OrderBy(Function(s) s))
                Assert.Contains("$450.00", rows.Select(Function(i) i.SubItems(form.ExLVRetailPrice.Index).Text))
                ' Both prices must appear among the LA rows, so a row priced $0.00 is expected
                ' next to the $450.00 one.
                Assert.Contains("$0.00", rows.Select(Function(i) i.SubItems(form.ExLVRetailPrice.Index).Text))
                Assert.True(form.LAPerformed.Checked)
                ' Trim ignores any padding around the stored code. After one area locate, the code
                ' is expected to be the single letter A.
                Assert.Equal("A", TypeOfLocate(form).Trim())
                ' The row selected here decides which yard's part detail is shown. For NORTHPART,
                ' the stock number N-310 is expected.
                SelectRow(form.ExchangeListBox, form.ExLVENLName, "NORTHPART")
                Click(form, "showPartDetail")
                Assert.True(form.SelectPartDetail.Checked)
                Assert.Equal("N-310", form.PartDetailStockNumber.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub GeoLocateGoesThroughStateAndRegion()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, "AlvoRo", "", "2002", "CAMRY", "TRA", "L", "12345")
                Click(form, "DoLG")
                Assert.Equal({"MI", "OH"}, Column(form.GeoStateListBox, form.gslvStateAbvr))
                ' The list shows MI then OH, so index 1 selects OH, which is expected to fill the
                ' region list with Cleveland and Columbus.
                form.GeoStateListBox.Items(1).Selected = True
                Assert.Equal({"Cleveland", "Columbus"}, Column(form.GeoLookupListView, form.gllvRegion))
                form.GeoLookupListView.Items(1).Selected = True
                ' Calls the double-click handler directly, with the region list as sender.
                ' Afterwards, LG rows from ACMEAUTO, a checked LGPerformed and a hidden GeoPanel
                ' are expected.
                [Call](form, "GeoLookupListView_DoubleClick", form.GeoLookupListView, EventArgs.Empty)
                Dim located = form.ExchangeListBox.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems(form.ExLVResponseType.Index).Text = "LG")
                Assert.Equal({"ACMEAUTO"}, located.Select(Function(i) i.SubItems(form.ExLVENLName.Index).Text).Distinct())
                Assert.True(form.LGPerformed.Checked)
                Assert.False(form.GeoPanel.Visible)
                ' Opens the geo panel a second time and cancels it, so the cancel path must also
                ' leave the panel hidden.
                Click(form, "DoLG")
                Click(form, "CancelGeoLookup")
                Assert.False(form.GeoPanel.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub APartNoYardHasShowsTheNoPartsFoundText()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, "AlvoRo", "", "2004", "CAMRY", "DOR", "", "4567")
                Click(form, "DoLB")
                ' The status text starts with a space. Stock number 4567 is expected to show
                ' zero-padded to five digits behind the 120 prefix, as 120-04567.
                Assert.Equal(" No parts found for inventory number 120-04567", form.StatusBar.Text)
                ' A locate that finds no parts must leave LBPerformed unchecked.
                Assert.False(form.LBPerformed.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordShowsTheServersError()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, ProgramTests.CamryScreen)
                Dim password = form.ASPPW.Text
                form.ASPPW.Text = "wrong"
                Click(form, "DoLP")
                ' The real password is restored before the assertion, so the form keeps it even
                ' when the status check fails.
                form.ASPPW.Text = password
                Assert.Equal(" ERROR From Locate Server Received: Invalid user name or password", form.StatusBar.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub InitiateLocateImmediatelyRunsTheAreaLocateAtStart()
        Run(Sub()
                ' The screen capture is passed as CRLF-separated lines. With the second argument
                ' True, the area locate is expected to have already run when the form is returned.
                Dim form = Ui.Main(String.Join(vbCrLf, {"AlvoRo", "", "2001", "CAMRY", "TRA", "L", "12345"}), True)
                Assert.True(form.LAPerformed.Checked)
                Assert.Contains("LA", Column(form.ExchangeListBox, form.ExLVResponseType))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub HistoryReportGroupsTheLookupsByEmployeeWithTotals()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, ProgramTests.CamryScreen)
                form.SelectHistory.Checked = True
                form.EmployeeToShow.SelectedItem = "ALL"
                Click(form, "LoadHistory")
                Click(form, "HistoryPrintPreview")
                Dim preview = Application.OpenForms.OfType(Of ReportPreview).Last()
                Dim texts = preview.Viewer1.Document.Pages.SelectMany(Function(p) p.Items).Select(Function(i) i.Text).ToList()
                ' Counts today's lookups by comparing DateTimeOfLookup with today's midnight,
                ' written as MM/dd/yyyy text followed by 12:00:00 AM.
                Dim total = Scalar("SELECT COUNT(*) FROM PartLookups WHERE DateTimeOfLookup >= '" & Format(Now, "MM/dd/yyyy") & " 12:00:00 AM'")
                ' Each non-space character of TypeOfLocate counts as one locate, so a stored "A G"
                ' adds 2 once REPLACE drops the space.
                Dim locates = Scalar("SELECT SUM(LENGTH(REPLACE(TypeOfLocate, ' ', ''))) FROM PartLookups WHERE DateTimeOfLookup >= '" & Format(Now, "MM/dd/yyyy") & " 12:00:00 AM'")
                ' The report is expected to place the lookup total just before the last "Grand
                ' Totals:" label and the locate total just after it.
                Dim grand = texts.LastIndexOf("Grand Totals:")
                Assert.Equal(CStr(total), texts(grand - 1))
                Assert.Equal(CStr(locates), texts(grand + 1))
                Assert.Contains("Pat Miller", texts)
                Assert.Contains("Number Of Exchange Lookups:", texts)
                Assert.Equal("Locate History Report", preview.Viewer1.Document.Name)

                Dim pdf = Path.Combine(Path.GetTempPath(), "history.pdf")
                File.Delete(pdf)
                ' Queues the file path and an "OK" answer for the two dialogs that saving is
                ' expected to raise, which DialogsSeen then counts.
                Answer(pdf, "OK")
                [Call](preview, "SaveAsPDFToolStripMenuItem_Click", Nothing, EventArgs.Empty)
                Assert.Equal(2, DialogsSeen.Count)
                Dim content = File.ReadAllText(pdf)
                ' Checks the PDF 1.4 header, the employee name drawn as a text operator, a page
                ' count equal to the viewer's pages, and a final %%EOF ending in LF.
                Assert.StartsWith("%PDF-1.4", content)
                Assert.Contains("(Pat Miller) Tj", content)
                Assert.Contains("/Count " & preview.Viewer1.Document.Pages.Count & " ", content)
                Assert.EndsWith("%%EOF" & vbLf, content)
                preview.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ENLReportShowsTheYardsFields()
        Run(Sub()
                ' Ui.Main is called only for its setup; the form it returns is not used.
                Ui.Main()
                Dim report As New ReportENL("ACMEAUTO", "1")
                report.Run(True)
                ' Single() requires the ENL report to fit on exactly one page.
                Dim texts = report.Document.Pages.Single().Items.Select(Function(i) i.Text).ToList()
                Assert.Contains("Acme Auto Recyclers", texts)
                Assert.Contains("ACMEAUTO", texts)
                Assert.Contains("DRASARIO ENL Record", texts)
                Assert.Contains(Now.ToString("yyyy/MM/dd"), texts)
            End Sub)
    End Sub

End Class
