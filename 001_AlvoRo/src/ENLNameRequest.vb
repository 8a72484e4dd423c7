Public Class ENLNameRequest

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' make sure the store number is entered and only a number
        If Not IsNumeric(StoreNumber.Text) Then
            ' store field is not numeric so clear it, set focus and keep the dialog open
            StoreNumber.Text = ""
            StoreNumber.Focus()
            Exit Sub
        End If
        ' Only a numeric store number closes the dialog with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TheCancelButton.Click
        Close()
    End Sub

End Class
