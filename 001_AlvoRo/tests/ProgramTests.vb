Imports System.IO

''' <summary>The start, the settings view, the screen capture and the exchange list.</summary>
Public Class ProgramTests

    ''' <summary>
    ''' Shared screen capture lines reused by other tests. A lookup with them is expected to give
    ''' inventory number 400-12345L and part code TRA-L.
    ''' </summary>
    Public Shared ReadOnly CamryScreen As String() = {"AlvoRo", "", "2004", "CAMRY", "TRA", "L", "12345"}

    <Fact>
    Public Sub DataHexGivesTheTextBack()
        ' Round trip: decrypting the encrypted text must return the original, including the space.
        Assert.Equal("http://127.0.0.1:8065/a b", DecryptText(EncryptText("http://127.0.0.1:8065/a b")))
    End Sub

    <Fact>
    Public Sub ListViewItemComparerOrdersByTheClickedColumnAsText()
        Dim items = {New ListViewItem({"x", "9"}), New ListViewItem({"y", "10"}), New ListViewItem({"z", "2"})}
        Array.Sort(items, New ListViewItemComparer(1))
        ' The comparer orders column 1 as text, not as numbers. "10" sorts before "2" and "9", so
        ' the numeric order 2, 9, 10 does not appear.
        Assert.Equal({"10", "2", "9"}, items.Select(Function(i) i.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub StartConnectsAndLoadsSettingsAndEmployees()
        Run(Sub()
                Dim form = Ui.Main()
                Assert.True(form.SelectHistory.Enabled)
                Assert.Equal("SAMPLEYARD", form.ENLName.Text)
                Assert.Equal("http://127.0.0.1:8065/DRASARIOLocate/", form.DRASARIOServerASPURL.Text)
                Assert.Contains("Pat Miller", Column(form.EmployeeListView, form.emplvEmployeeName))
                ' After a normal start, Form1 stays hidden.
                Assert.False(Global.AlvoRo.My.MyProject.Forms.Form1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunFindsTheServerThroughTheSupportServer()
        Run(Sub()
                ' Closes any open main form and clears SQLDBURL so that showing Form1 takes the
                ' first-run path. The queued "SAMPLEYARD" answers the prompt expected there.
                If Global.AlvoRo.My.MyProject.Forms.PartLocatorMain.Visible Then Global.AlvoRo.My.MyProject.Forms.PartLocatorMain.Close()
                Global.AlvoRo.My.MySettings.Default.SQLDBURL = ""
                Answer("SAMPLEYARD")
                Global.AlvoRo.My.MyProject.Forms.Form1.Show()
                Dim form = Global.AlvoRo.My.MyProject.Forms.PartLocatorMain
                Assert.Equal("127.0.0.1", form.IPOfSQLServer.Text)
                ' The found address must land both in the form's box and in the saved settings.
                Assert.Equal("127.0.0.1", Global.AlvoRo.My.MySettings.Default.SQLDBURL)
                Assert.True(form.SelectDRASARIOExchange.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsKeepTheValuesThatWereNotChanged()
        Dim program = Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location) & "_"
        ' Deletes every user.config under LocalApplicationData whose path contains the executable
        ' name plus "_", so the settings start from their defaults.
        For Each config In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Where(Function(f) f.Contains(program))
            File.Delete(config)
        Next
        Dim settings As New Global.AlvoRo.My.MySettings
        settings.SQLDBURL = "127.0.0.1"
        settings.Save()
        ' A new MySettings instance reloads what was saved. The untouched StoreNumber and
        ' EmployeeID must come back as their default "1".
        Dim saved As New Global.AlvoRo.My.MySettings
        Assert.Equal("127.0.0.1", saved.SQLDBURL)
        Assert.Equal("1", saved.StoreNumber)
        Assert.Equal("1", saved.EmployeeID)
    End Sub

    <Fact>
    Public Sub CtrlAltShiftDInTheServerBoxShowsForm1()
        Run(Sub()
                Dim form = Ui.Main()
                ' The Keys flags combined with Or form the KeyData for Ctrl+Alt+Shift+D, passed to
                ' the handler with the server box as sender.
                [Call](form, "IPOfSQLServer_KeyDown", form.IPOfSQLServer, New KeyEventArgs(Keys.D Or Keys.Control Or Keys.Alt Or Keys.Shift))
                Assert.True(Global.AlvoRo.My.MyProject.Forms.Form1.Visible)
                Assert.True(Global.AlvoRo.My.MyProject.Forms.Form1.ShowInTaskbar)
                ' Hides Form1 again so that later tests find it hidden.
                Global.AlvoRo.My.MyProject.Forms.Form1.Hide()
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainFormDeletesTheExchangeFilesAndEndsTheProgram()
        Run(Sub()
                Dim form = Ui.Main()
                Dim start = Global.AlvoRo.My.MyProject.Forms.Form1
                ' Writes placeholder exchange files into DataFolder; closing the main form is
                ' expected to delete both.
                File.WriteAllText(Path.Combine(DataFolder, "tosend.xml"), "x")
                File.WriteAllText(Path.Combine(DataFolder, "response.xml"), "x")
                form.Close()
                Assert.False(File.Exists(Path.Combine(DataFolder, "tosend.xml")))
                Assert.False(File.Exists(Path.Combine(DataFolder, "response.xml")))
                ' Closing the main form must also dispose the start form.
                Assert.True(start.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub VerifyConnectionReportsAGoodAndABadAddress()
        Run(Sub()
                Dim form = Ui.Main()
                Answer("OK")
                ' The comma form gives the server as localhost on port 1, where the connection is
                ' expected to fail.
                form.IPOfSQLServer.Text = "localhost,1"
                Click(form, "VerifyConnection")
                Assert.StartsWith(" ERROR: Unable to connect", form.StatusBar.Text)
                ' Exactly one dialog must have been raised, with the text "Error In Database
                ' Open".
                Assert.Equal({"Error In Database Open"}, DialogsSeen)
                form.IPOfSQLServer.Text = "127.0.0.1"
                Click(form, "VerifyConnection")
                ' A reachable address goes on to reload the employees, which ends with this status
                ' text.
                Assert.Equal(" Finished Loading Employees", form.StatusBar.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LookupEndsInTheExchangeList()
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, CamryScreen)
                Assert.Equal("400-12345L", form.DisplayInventoryNumber.Text)
                Assert.Equal("TRA-L", form.DisplayPartCode.Text)
                Assert.Equal({"ACMEAUTO", "BIGSALVAG"}, Column(form.ExchangeListBox, form.ExLVENLName).OrderBy(Function(s) s))
                Assert.Contains("$450.00", Column(form.ExchangeListBox, form.ExLVRetailPrice))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClipboardLookupSavesTheCaptureAndParsesIt()
        Run(Sub()
                ' A two-digit year "98" is expected to expand to 1998, and inventory number 123 to
                ' show as 200-00123.
                Dim form = Ui.Main(String.Join(vbCrLf, {"AlvoRo", "", "98", "ACCORD", "ENG", "", "123"}))
                Assert.Equal("200-00123", form.DisplayInventoryNumber.Text)
                Assert.Equal("1998", form.DisplayModelYear.Text)
                Assert.Equal({"ACMEAUTO"}, Column(form.ExchangeListBox, form.ExLVENLName))
                form.Close()
            End Sub)
    End Sub

End Class
