<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ENLNameRequest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents ENLName As System.Windows.Forms.TextBox
    Friend WithEvents StoreNumber As System.Windows.Forms.TextBox
    Friend WithEvents TheCancelButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ENLNameRequest))
        Me.OKButton = New System.Windows.Forms.Button
        Me.TheCancelButton = New System.Windows.Forms.Button
        Me.ENLName = New System.Windows.Forms.TextBox
        Me.StoreNumber = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.OKButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OKButton.Location = New System.Drawing.Point(144, 88)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 2
        Me.OKButton.Text = "OK"
        '
        'TheCancelButton
        '
        Me.TheCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TheCancelButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TheCancelButton.Location = New System.Drawing.Point(144, 120)
        Me.TheCancelButton.Name = "TheCancelButton"
        Me.TheCancelButton.TabIndex = 3
        Me.TheCancelButton.Text = "Cancel"
        '
        'ENLName
        '
        Me.ENLName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ENLName.Location = New System.Drawing.Point(120, 8)
        Me.ENLName.MaxLength = 9
        Me.ENLName.Name = "ENLName"
        Me.ENLName.TabIndex = 0
        Me.ENLName.Text = ""
        '
        'StoreNumber
        '
        Me.StoreNumber.Location = New System.Drawing.Point(120, 48)
        Me.StoreNumber.MaxLength = 2
        Me.StoreNumber.Name = "StoreNumber"
        Me.StoreNumber.TabIndex = 1
        Me.StoreNumber.Text = "1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "DRASARIO Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Store Number:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ENLNameRequest
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.TheCancelButton
        Me.ClientSize = New System.Drawing.Size(234, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StoreNumber)
        Me.Controls.Add(Me.ENLName)
        Me.Controls.Add(Me.TheCancelButton)
        Me.Controls.Add(Me.OKButton)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ENLNameRequest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ENLNameRequest"
        Me.ResumeLayout(False)

    End Sub

End Class
