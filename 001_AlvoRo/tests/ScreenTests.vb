''' <summary>The screen layouts that ParseCheckmateScreenData recognizes and the inventory number rules.</summary>
Public Class ScreenTests

    ''' <summary>A 24-line capture of 80 columns with each text at its (line, column).</summary>
    Private Shared Function Screen(ParamArray texts() As Object) As String()
        Dim lines = Enumerable.Repeat(New String(" "c, 80), 24).ToArray()
        For i = 0 To texts.Length - 1 Step 3
            Dim line As Integer = texts(i), column As Integer = texts(i + 1), text As String = texts(i + 2)
            lines(line) = lines(line).Remove(column, text.Length).Insert(column, text)
        Next
        Return lines
    End Function

    ''' <summary>
    ''' Each row holds a layout name, used only to tell the cases apart; the captured lines; the
    ''' expected inventory number; and the expected model year. Two-digit years such as 98 and 04
    ''' are expected as 1998 and 2004. The Tot_Sale and LOG LOST SALE layouts place no year, so they
    ''' expect "0".
    ''' </summary>
    Public Shared ReadOnly Property Layouts As TheoryData(Of String, String(), String, String)
        Get
            Return New TheoryData(Of String, String(), String, String) From {
                {"# Model", Screen(1, 2, "Screen 4  Part: TRA   L  Model: CAMRY  Year: 2004 Int #: 12345 L", 3, 0, " # Model"), "400-12345L", "2004"},
                {"OrionExchange Finds", Screen(0, 30, "OrionExchange Finds", 2, 1, "Part: ENG  Model : ACCORD Year: 98 IC# 123"), "200-00123", "1998"},
                {"OrionExchange Yard Detail", Screen(0, 27, "OrionExchange Yard Detail", 2, 0, "Part: TRA  Model : CAMRY  Year: 04 IC# 12345", 7, 20, "LH"), "400-12345L", "2004"},
                {"View RTS Responses", Screen(0, 31, "View RTS Responses", 3, 24, "DOR", 3, 31, "CAMRY", 3, 39, "2004", 3, 53, "4567"), "120-04567", "2004"},
                {"Model", Screen(0, 0, "Model", 0, 18, "CAMRY", 0, 69, "2004", 1, 18, "TRA", 2, 75, "12345", 3, 30, "RH"), "400-12345R", "2004"},
                {"Tot_Sale", Screen(1, 6, "TRA", 1, 47, "12345", 1, 68, "L", 3, 0, "Tot_Sale"), "400-12345L", "0"},
                {"Interchange #", Screen(0, 0, "Interchange #:", 0, 16, "123", 1, 2, "Part: ENG Model: ACCORD Yr: 98"), "200-00123", "1998"},
                {"Enter Parts", Screen(0, 34, "Enter Parts", 2, 7, "TRA", 2, 78, "04", 11, 20, "LH", 11, 60, "12345", 11, 70, "List"), "400-12345L", "2004"},
                {"Enter Parts, short part line", Screen(0, 34, "Enter Parts", 2, 7, "TRA", 2, 60, "04", 11, 60, "12345", 11, 70, "List").Select(Function(l, n) If(n = 2, l.TrimEnd(), l)).ToArray(), "400-12345", "2004"},
                {"LOG LOST SALE", Screen(0, 1, "400-12345L", 17, 0, "LOG LOST SALE"), "400-12345L", "0"}}
        End Get
    End Property

    ''' <summary>
    ''' Runs once for each Layouts row. Besides the displayed number and year, the count query
    ''' checks that the lookup was stored in PartLookups under that number.
    ''' </summary>
    <Theory>
    <MemberData(NameOf(Layouts))>
    Public Sub EachLayoutGivesItsInventoryNumber(ByVal layout As String, ByVal lines As String(), ByVal inventoryNumber As String, ByVal year As String)
        Run(Sub()
                Dim form = Ui.Main()
                Lookup(form, lines)
                Assert.Equal(inventoryNumber, form.DisplayInventoryNumber.Text)
                Assert.Equal(year, form.DisplayModelYear.Text)
                Assert.NotEqual(0, Scalar("SELECT COUNT(*) FROM PartLookups WHERE InventoryNumber = '" & inventoryNumber & "'"))
                form.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub AnUnknownScreenIsReportedAndClosesTheForm()
        Run(Sub()
                Dim form = Ui.Main()
                ' The unknown screen opens a message box; "OK" is queued to dismiss it. The box's
                ' title then becomes the only entry in DialogsSeen.
                Answer("OK")
                Lookup(form, Screen(0, 0, "Nothing to see here"))
                Assert.Equal({"DRASARIO Exchange"}, DialogsSeen)
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub ALetteredPartCodeIsTranslatedAndAnUnknownOneBecomes999()
        Run(Sub()
                Dim form = Ui.Main()
                ' A capture given as separate strings becomes one line per string, starting with
                ' "AlvoRo". DOR is expected to map to 120, and the interchange number 4567 is
                ' padded to five digits.
                Lookup(form, "AlvoRo", "", "2004", "CAMRY", "DOR", "", "4567")
                Assert.Equal("120-04567", form.DisplayInventoryNumber.Text)
                ' The unknown code XYZ is expected to give 999, keep the L side, and mark the
                ' number with a yellow background.
                Lookup(form, "AlvoRo", "", "2004", "CAMRY", "XYZ", "L", "4567")
                Assert.Equal("999-04567L", form.DisplayInventoryNumber.Text)
                Assert.Equal(Drawing.Color.Yellow, form.DisplayInventoryNumber.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheNumberWithoutTheSideIsTakenWhenOnlyItIsValid()
        Run(Sub()
                Dim form = Ui.Main()
                ' The capture carries side "L", but the expected number drops it.
                Lookup(form, "AlvoRo", "", "98", "ACCORD", "ENG", "L", "123")
                Assert.Equal("200-00123", form.DisplayInventoryNumber.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutAnInterchangeNumberTheMMDCNumberIsBuilt()
        Run(Sub()
                Dim form = Ui.Main()
                ' With the interchange field empty, the expected value takes the dotted form
                ' instead of the dashed one.
                Lookup(form, "AlvoRo", "", "2004", "CAMRY", "TRA", "", "")
                Assert.Equal("400.TC04", form.DisplayInventoryNumber.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TodaysLookupOfTheSamePartIsReused()
        Run(Sub()
                Dim form = Ui.Main()
                ' A second lookup of the same screen must add no PartLookups row. The status must
                ' start with " Finished Loading", and form.Tag must hold the oldest matching
                ' PartLookupID (TOP 1 with ORDER BY). Both sides go through CStr, so the types of
                ' Tag and the scalar need not match.
                Lookup(form, ProgramTests.CamryScreen)
                Dim count = Scalar("SELECT COUNT(*) FROM PartLookups")
                Lookup(form, ProgramTests.CamryScreen)
                Assert.Equal(count, Scalar("SELECT COUNT(*) FROM PartLookups"))
                Assert.StartsWith(" Finished Loading", form.StatusBar.Text)
                Assert.Equal(CStr(Scalar("SELECT TOP 1 PartLookupID FROM PartLookups WHERE InventoryNumber = '400-12345L' AND ModelCode = 'CAMRY' AND ModelYear = 2004 ORDER BY PartLookupID")), CStr(form.Tag))
            End Sub)
    End Sub

End Class
