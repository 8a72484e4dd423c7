Imports GmaUserActivity.UserActivityMonitor
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.Mail
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports.Viewer
Imports DataDynamics.ActiveReports
''' <summary>
''' This is the main class for the program
''' </summary>
''' <remarks></remarks>
Partial Public Class PartLocatorMain
    Inherits System.Windows.Forms.Form
    'This variable is used to track the part code so if it changes, the response page's locate grid
    'is filled
    Dim LastCMPartCode As String = "TRA"
    Dim LastHPartCode As String = "400"
    Public ExchangePerformed As Boolean = False
    Dim PartLookupID As String = "0"
    Public LastColumnClicked As Integer
    Dim ISHYMS As Boolean = False
    Dim dbLegal As Boolean = False
    Public LoadFromClipboard As Boolean = False
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Height = 524
        Me.Width = 776
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region

End Class
