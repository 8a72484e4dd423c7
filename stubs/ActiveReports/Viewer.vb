' Stand-in for Data Dynamics ActiveReports: a control that shows the document's pages one under
' another, scrolling through them.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DataDynamics.ActiveReports.Viewer

    Public Enum ViewType
        Normal
    End Enum

    Public Class ReportViewerSettings
        Public Property CurrentPage As Integer
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property ViewType As ViewType
    End Class

    Public Class TableOfContentsSettings
        Public Property Enabled As Boolean
        Public Property Text As String
        Public Property Width As Integer
    End Class

    Public Class ToolbarSettings
        Public Property Font As Font
    End Class

    Public Class Viewer
        Inherits ScrollableControl

        Private Const Dpi As Single = 96
        Private Const Gap As Integer = 16
        Private TheDocument As Global.DataDynamics.ActiveReports.Document.Document

        Public ReadOnly Property ReportViewer As New ReportViewerSettings
        Public ReadOnly Property TableOfContents As New TableOfContentsSettings
        Public ReadOnly Property Toolbar As New ToolbarSettings
        Public Property TabTitleLength As Integer

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
        End Sub

        Public Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return TheDocument
            End Get
            Set(ByVal value As Global.DataDynamics.ActiveReports.Document.Document)
                TheDocument = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If TheDocument Is Nothing Then Return
            Dim top = Gap, widest = 0
            e.Graphics.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each p In TheDocument.Pages
                Dim w = CInt(p.Width * Dpi), h = CInt(p.Height * Dpi)
                e.Graphics.FillRectangle(Brushes.White, Gap, top, w, h)
                e.Graphics.DrawRectangle(Pens.Gray, Gap, top, w, h)
                For Each item In p.Items
                    If item.IsLine Then
                        Using pen As New Pen(Color.Black, Math.Max(1, item.LineWeight))
                            e.Graphics.DrawLine(pen, Gap + item.X * Dpi, top + item.Y * Dpi, Gap + item.X2 * Dpi, top + item.Y2 * Dpi)
                        End Using
                    ElseIf item.Text <> "" Then
                        Using font As New Font("Tahoma", item.FontSize, If(item.Bold, FontStyle.Bold, FontStyle.Regular))
                            e.Graphics.DrawString(item.Text, font, Brushes.Black, New RectangleF(Gap + item.X * Dpi, top + item.Y * Dpi, item.Width * Dpi, item.Height * Dpi))
                        End Using
                    End If
                Next
                top += h + Gap
                widest = Math.Max(widest, w + 2 * Gap)
            Next
            AutoScrollMinSize = New Size(widest, top)
        End Sub

    End Class

End Namespace
