' Stand-in for Data Dynamics ActiveReports: report controls, sections, fields and page settings.
Imports System.ComponentModel

Namespace DataDynamics.ActiveReports

    Public Enum BorderLineStyle
        None
        Solid
        [Double]
    End Enum

    Public Enum SummaryFunc
        Sum
        Count
    End Enum

    Public Enum SummaryType
        None
        SubTotal
        GrandTotal
        PageCount
    End Enum

    Public Enum SummaryRunning
        None
        All
    End Enum

    Public Enum FieldTypeEnum
        None
        [Double]
    End Enum

    Public Class Border
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
    End Class

    Public MustInherit Class ARControl
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
        Public Property Style As String = ""
        Public Property HyperLink As String
        Public ReadOnly Property Border As New Border

        ''' <summary>The font size (points) and bold weight that the Style names; 10pt regular by default.</summary>
        Friend Function FontSize() As Single
            Dim m = MatchStyle(Style, "font-size:\s*([0-9.]+)pt")
            Return If(m Is Nothing, 10.0F, CSng(Val(m)))
        End Function

        Friend Function IsBold() As Boolean
            Return MatchStyle(Style, "font-weight:\s*(bold)") IsNot Nothing
        End Function

        Private Shared Function MatchStyle(ByVal input As String, ByVal pattern As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(If(input, ""), pattern)
            Return If(m.Success, m.Groups(1).Value, Nothing)
        End Function
    End Class

    Public Class TextBox
        Inherits Label
        Public Property DataField As String = ""
        ''' <summary>
        ''' This stub never reads CanGrow: each box keeps its set Height on the page, whereas
        ''' ActiveReports grows such a box to fit its text.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property SummaryFunc As SummaryFunc = SummaryFunc.Sum
        ''' <summary>
        ''' This stub ignores SummaryGroup and SummaryRunning: a SubTotal covers the rows since the
        ''' last break of the first GroupHeader, and no running total is kept, while ActiveReports
        ''' honours both settings.
        ''' </summary>
        Public Property SummaryGroup As String = ""
        Public Property SummaryType As SummaryType = SummaryType.None
        Public Property SummaryRunning As SummaryRunning = SummaryRunning.None
    End Class

    Public Class Line
        Inherits ARControl
        Public Property LineWeight As Single = 1
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class

    Public Class Field
        Public Property Name As String
        Public Property DefaultValue As String
        Public Property FieldType As FieldTypeEnum
        Public Property Formula As String = ""
        Public Property Tag As Object
    End Class

    Public Class ControlCollection
        Inherits List(Of ARControl)
    End Class

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property KeepTogether As Boolean
        Public Property ColumnSpacing As Single
        Public ReadOnly Property Controls As New ControlCollection
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class
    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class Detail
        Inherits Section
    End Class
    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String = ""
    End Class
    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class Margins
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
        Public Property Left As Single = 1
        Public Property Right As Single = 1
    End Class

    Public Class PageSettings
        Public Property DefaultPaperSize As Boolean = True
        Public ReadOnly Property Margins As New Margins
        Public Property Orientation As Global.DataDynamics.ActiveReports.Document.PageOrientation
        Public Property PaperHeight As Single = 11
        Public Property PaperWidth As Single = 8.5
        Public Property PaperKind As System.Drawing.Printing.PaperKind
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.DataSources
    Public Class SqlDBDataSource
        Public Property ConnectionString As String = ""
        Public Property SQL As String = ""
    End Class
End Namespace

Namespace DDCssLib
    ''' <summary>A named style; the controls' own Style is what the stand-in renders.</summary>
    Public Class StyleSheetRule
        Public Sub New(ByVal rule As String, ByVal name As String, Optional ByVal parent As String = "")
        End Sub
    End Class
End Namespace
