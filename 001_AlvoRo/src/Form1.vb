''' <summary>
''' The start-up form: hidden and out of the taskbar until Ctrl+Alt+Shift+D in the server box
''' shows it. It opens PartLocatorMain and closes, ending the program, when that form closes.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Started As Boolean

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If Not Started Then
            Started = True
            value = False
            ShowInTaskbar = False
            CreateHandle()
            AddHandler PartLocatorMain.FormClosed, Sub() Close()
            PartLocatorMain.Show()
        End If
        MyBase.SetVisibleCore(value)
    End Sub
End Class
