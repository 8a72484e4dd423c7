' Shows a prebuilt ActiveReports document in a viewer form and exports it to a PDF file that the
' user picks in a save dialog.
Imports DataDynamics.ActiveReports.Document
Public Class ReportPreview
    Sub New(ByVal ActiveReportDocument As Document)
        InitializeComponent()
        Viewer1.Document = ActiveReportDocument
        Me.Text = "DRASARIO Parts Locator Report Preview - " & ActiveReportDocument.Name
    End Sub

    Private Sub SaveAsPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsPDFToolStripMenuItem.Click
        SaveFileDialog1.DefaultExt = "pdf"
        SaveFileDialog1.Filter = "Portable Document Format|*.pdf"
        Dim dr As DialogResult = SaveFileDialog1.ShowDialog
        ' Cancelling the dialog skips the export, so no file is written and no completion message
        ' appears.
        If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
        PdfExport1.Export(Me.Viewer1.Document, SaveFileDialog1.FileName)
        MessageBox.Show("Export Complete")
    End Sub
End Class
