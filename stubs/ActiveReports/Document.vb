' Stand-in for Data Dynamics ActiveReports: the document that Run fills, a page at a time.
Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        [Default]
        Portrait
    End Enum

    ''' <summary>A text or a line on a page; positions and sizes in inches from the top left.</summary>
    Public Class PageItem
        Public Property IsLine As Boolean
        Public Property X As Single
        Public Property Y As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property LineWeight As Single
        Public Property Text As String = ""
        Public Property FontSize As Single
        Public Property Bold As Boolean
    End Class

    Public Class Page
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)
        Public Sub New(ByVal width As Single, ByVal height As Single)
            Me.Width = width
            Me.Height = height
        End Sub
    End Class

    Public Class Document
        Public Property Name As String
        Public ReadOnly Property Pages As New List(Of Page)
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

End Namespace
