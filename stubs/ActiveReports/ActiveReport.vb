' Stand-in for Data Dynamics ActiveReports: the report engine. Run reads the data source's rows
' through System.Data.SqlClient and lays the sections out on pages.
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports

    Public Class ActiveReport
        Inherits Component
        Implements ISupportInitialize

        Public Event ReportStart As EventHandler

        Public Property DataSource As Object
        Public Property MasterReport As Boolean
        Public Property PrintWidth As Single
        Public Property ScriptLanguage As String
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property CalculatedFields As New List(Of Field)
        Public ReadOnly Property StyleSheet As New List(Of DDCssLib.StyleSheetRule)
        Public ReadOnly Property Document As New Global.DataDynamics.ActiveReports.Document.Document("ARNet Document")

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Table As DataTable
        Private Page As Page
        Private Y As Single
        Private GroupRows As New List(Of DataRow)

        Public Sub Run(Optional ByVal syncDocument As Boolean = False)
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            ' This stub reads only an SqlDBDataSource; any other DataSource fails this cast,
            ' whereas ActiveReports also binds DataSets, DataTables and other sources.
            Dim source = CType(DataSource, DataSources.SqlDBDataSource)
            Table = New DataTable
            Using adapter As New SqlDataAdapter(source.SQL, source.ConnectionString)
                adapter.Fill(Table)
            End Using
            For Each f In CalculatedFields
                Dim column = Table.Columns.Add(f.Name, GetType(Object))
                For Each row As DataRow In Table.Rows
                    row(column) = Calculate(f, row)
                Next
            Next
            Document.Pages.Clear()
            ' Only the first GroupHeader forms groups here, and every GroupFooter is printed at
            ' each break. ActiveReports pairs each header with its own footer and nests groups.
            Dim group = Sections.OfType(Of GroupHeader)().FirstOrDefault()
            NewPage(Nothing)
            Print(Sections.OfType(Of ReportHeader)(), Nothing)
            Dim previous As DataRow = Nothing
            For Each row As DataRow In Table.Rows
                If group IsNot Nothing AndAlso (previous Is Nothing OrElse Not Equals(previous(group.DataField), row(group.DataField))) Then
                    If previous IsNot Nothing Then Print(Sections.OfType(Of GroupFooter)(), previous)
                    GroupRows.Clear()
                    Print({group}, row)
                End If
                GroupRows.Add(row)
                Print(Sections.OfType(Of Detail)(), row)
                previous = row
            Next
            If group IsNot Nothing AndAlso previous IsNot Nothing Then Print(Sections.OfType(Of GroupFooter)(), previous)
            Print(Sections.OfType(Of ReportFooter)(), previous)
            FinishPage(previous)
        End Sub

        ''' <summary>
        ''' A formula here may only be a column name, or a column name followed by .Length;
        ''' ActiveReports evaluates the formula as an expression.
        ''' </summary>
        Private Function Calculate(ByVal f As Field, ByVal row As DataRow) As Object
            Dim formula = f.Formula.Trim
            Dim value As Object
            If formula.EndsWith(".Length") Then
                value = Len(If(TryCast(row(formula.Substring(0, formula.Length - 7)), String), ""))
            Else
                value = row(formula)
            End If
            Return If(value Is DBNull.Value, f.DefaultValue, value)
        End Function

        Private Function Bottom() As Single
            Dim footer = Sections.OfType(Of PageFooter)().FirstOrDefault()
            Return PageSettings.PaperHeight - PageSettings.Margins.Bottom - If(footer Is Nothing, 0, footer.Height)
        End Function

        Private Sub NewPage(ByVal row As DataRow)
            Page = New Page(PageSettings.PaperWidth, PageSettings.PaperHeight)
            Document.Pages.Add(Page)
            Y = PageSettings.Margins.Top
            Print(Sections.OfType(Of PageHeader)(), row)
        End Sub

        Private Sub FinishPage(ByVal row As DataRow)
            Y = Bottom()
            For Each footer In Sections.OfType(Of PageFooter)()
                Draw(footer, row)
            Next
        End Sub

        Private Sub Print(ByVal list As IEnumerable(Of Section), ByVal row As DataRow)
            For Each s In list
                If Y + s.Height > Bottom() AndAlso Page.Items.Count > 0 Then
                    FinishPage(row)
                    NewPage(row)
                End If
                Draw(s, row)
            Next
        End Sub

        Private Sub Draw(ByVal s As Section, ByVal row As DataRow)
            Dim x = PageSettings.Margins.Left
            For Each c In s.Controls
                If TypeOf c Is Line Then
                    Dim l = CType(c, Line)
                    Page.Items.Add(New PageItem With {.IsLine = True, .X = x + l.X1, .Y = Y + l.Y1, .X2 = x + l.X2, .Y2 = Y + l.Y2, .LineWeight = l.LineWeight})
                Else
                    Dim t = CType(c, Label)
                    Page.Items.Add(New PageItem With {.X = x + t.Left, .Y = Y + t.Top, .Width = t.Width, .Height = t.Height,
                                   .Text = ValueOf(t, row), .FontSize = t.FontSize, .Bold = t.IsBold})
                End If
            Next
            Y += s.Height
        End Sub

        Private Function ValueOf(ByVal t As Label, ByVal row As DataRow) As String
            Dim box = TryCast(t, TextBox)
            If box Is Nothing Then Return t.Text
            Select Case box.SummaryType
                Case SummaryType.PageCount
                    Return CStr(Document.Pages.Count)
                Case SummaryType.SubTotal
                    Return Summary(box, GroupRows)
                Case SummaryType.GrandTotal
                    Return Summary(box, Table.Rows.Cast(Of DataRow))
            End Select
            If box.DataField = "" Then Return box.Text
            If box.DataField.StartsWith("=") Then Return Expression(box.DataField.Substring(1))
            If row Is Nothing OrElse Not Table.Columns.Contains(box.DataField) Then Return ""
            Return Convert.ToString(row(box.DataField))
        End Function

        Private Shared Function Summary(ByVal box As TextBox, ByVal rows As IEnumerable(Of DataRow)) As String
            Dim values = rows.Select(Function(r) r(box.DataField)).Where(Function(v) v IsNot DBNull.Value AndAlso v IsNot Nothing)
            If box.SummaryFunc = SummaryFunc.Count Then Return CStr(values.Count)
            Return CStr(values.Sum(Function(v) CDbl(v)))
        End Function

        ''' <summary>The designers' only expression form: System.DateTime.Now.ToString("format").</summary>
        Private Shared Function Expression(ByVal text As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(text, "^System\.DateTime\.Now\.ToString\(""(.*)""\)$")
            If m.Success Then Return DateTime.Now.ToString(m.Groups(1).Value)
            Return text
        End Function

    End Class

End Namespace
