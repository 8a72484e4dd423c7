' When the report starts, it points its data at the main form's database connection and the query
' text it finds there.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class ReportLocateHistory

    Private Sub ReportLocateHistory_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim ds As New DataDynamics.ActiveReports.DataSources.SqlDBDataSource
        ds.ConnectionString = PartLocatorMain.dbCN.ConnectionString
        ' LoadHistory's Tag must already hold the query text before this report runs.
        ds.SQL = CStr(PartLocatorMain.LoadHistory.Tag)
        Me.DataSource = ds

    End Sub
End Class
