<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportLocateHistory
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        'This call is required by the Active Reports Designer
        InitializeComponent()
    End Sub

    'ActiveReports overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportLocateHistory))
        Dim SqlDBDataSource1 As DataDynamics.ActiveReports.DataSources.SqlDBDataSource = New DataDynamics.ActiveReports.DataSources.SqlDBDataSource
        Me.Section3 = New DataDynamics.ActiveReports.Detail
        Me.Field3 = New DataDynamics.ActiveReports.TextBox
        Me.Field4 = New DataDynamics.ActiveReports.TextBox
        Me.Field5 = New DataDynamics.ActiveReports.TextBox
        Me.Field6 = New DataDynamics.ActiveReports.TextBox
        Me.Field9 = New DataDynamics.ActiveReports.TextBox
        Me.Field10 = New DataDynamics.ActiveReports.TextBox
        Me.Field1 = New DataDynamics.ActiveReports.TextBox
        Me.Section1 = New DataDynamics.ActiveReports.ReportHeader
        Me.Section4 = New DataDynamics.ActiveReports.ReportFooter
        Me.Field12 = New DataDynamics.ActiveReports.TextBox
        Me.Text1 = New DataDynamics.ActiveReports.Label
        Me.Field18 = New DataDynamics.ActiveReports.TextBox
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.Section2 = New DataDynamics.ActiveReports.PageHeader
        Me.Text11 = New DataDynamics.ActiveReports.Label
        Me.Text9 = New DataDynamics.ActiveReports.Label
        Me.Text8 = New DataDynamics.ActiveReports.Label
        Me.Text6 = New DataDynamics.ActiveReports.Label
        Me.Text3 = New DataDynamics.ActiveReports.Label
        Me.Text2 = New DataDynamics.ActiveReports.Label
        Me.Field13 = New DataDynamics.ActiveReports.TextBox
        Me.Field14 = New DataDynamics.ActiveReports.TextBox
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.Section5 = New DataDynamics.ActiveReports.PageFooter
        Me.Field15 = New DataDynamics.ActiveReports.TextBox
        Me.Text7 = New DataDynamics.ActiveReports.Label
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Section6 = New DataDynamics.ActiveReports.GroupHeader
        Me.Field16 = New DataDynamics.ActiveReports.TextBox
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.Section7 = New DataDynamics.ActiveReports.GroupFooter
        Me.Field11 = New DataDynamics.ActiveReports.TextBox
        Me.Field17 = New DataDynamics.ActiveReports.TextBox
        Me.Text4 = New DataDynamics.ActiveReports.Label
        Me.Text10 = New DataDynamics.ActiveReports.Label
        Me.Field8 = New DataDynamics.ActiveReports.TextBox
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.NumberOfLocates = New DataDynamics.ActiveReports.Field
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Section3
        '
        Me.Section3.ColumnSpacing = 0.0!
        Me.Section3.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field3, Me.Field4, Me.Field5, Me.Field6, Me.Field9, Me.Field10, Me.Field1})
        Me.Section3.Height = 0.1666667!
        Me.Section3.KeepTogether = True
        Me.Section3.Name = "Section3"
        '
        'Field3
        '
        Me.Field3.CanGrow = False
        Me.Field3.DataField = "DateTimeOfLookup"
        Me.Field3.Height = 0.1666667!
        Me.Field3.Left = 1.333333!
        Me.Field3.Name = "Field3"
        Me.Field3.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field3.Text = "DateTimeOfLookup"
        Me.Field3.Top = 0.0!
        Me.Field3.Width = 1.5!
        '
        'Field4
        '
        Me.Field4.CanGrow = False
        Me.Field4.DataField = "InventoryNumber"
        Me.Field4.Height = 0.1666667!
        Me.Field4.Left = 3.5!
        Me.Field4.Name = "Field4"
        Me.Field4.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field4.Text = "InventoryNumber"
        Me.Field4.Top = 0.0!
        Me.Field4.Width = 0.9166667!
        '
        'Field5
        '
        Me.Field5.CanGrow = False
        Me.Field5.DataField = "ModelYear"
        Me.Field5.Height = 0.1666667!
        Me.Field5.Left = 4.5!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field5.Text = "ModelYear"
        Me.Field5.Top = 0.0!
        Me.Field5.Width = 0.41875!
        '
        'Field6
        '
        Me.Field6.CanGrow = False
        Me.Field6.DataField = "ModelCode"
        Me.Field6.Height = 0.1666667!
        Me.Field6.Left = 5.0!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field6.Text = "ModelCode"
        Me.Field6.Top = 0.0!
        Me.Field6.Width = 0.75!
        '
        'Field9
        '
        Me.Field9.CanGrow = False
        Me.Field9.DataField = "CMPartCode"
        Me.Field9.Height = 0.1666667!
        Me.Field9.Left = 3.0!
        Me.Field9.Name = "Field9"
        Me.Field9.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field9.Text = "CMPartCode"
        Me.Field9.Top = 0.0!
        Me.Field9.Width = 0.4166667!
        '
        'Field10
        '
        Me.Field10.CanGrow = False
        Me.Field10.DataField = "TypeOfLocate"
        Me.Field10.Height = 0.1666667!
        Me.Field10.Left = 5.916667!
        Me.Field10.Name = "Field10"
        Me.Field10.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field10.Text = "TypeOfLocate"
        Me.Field10.Top = 0.0!
        Me.Field10.Width = 0.84375!
        '
        'Field1
        '
        Me.Field1.CanGrow = False
        Me.Field1.DataField = "NumberOfLocates"
        Me.Field1.Height = 0.1666667!
        Me.Field1.Left = 6.833333!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: center"
        Me.Field1.Text = "NumLocates"
        Me.Field1.Top = 0.0!
        Me.Field1.Width = 0.6666667!
        '
        'Section1
        '
        Me.Section1.Height = 0.0!
        Me.Section1.Name = "Section1"
        '
        'Section4
        '
        Me.Section4.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field12, Me.Text1, Me.Field18, Me.Line9})
        Me.Section4.Height = 0.5131944!
        Me.Section4.KeepTogether = True
        Me.Section4.Name = "Section4"
        '
        'Field12
        '
        Me.Field12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Double
        Me.Field12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field12.CanGrow = False
        Me.Field12.DataField = "PartLookupID"
        Me.Field12.Height = 0.1666667!
        Me.Field12.Left = 3.75!
        Me.Field12.Name = "Field12"
        Me.Field12.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: center"
        Me.Field12.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Count
        Me.Field12.SummaryGroup = "Section1"
        Me.Field12.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.Field12.Text = "Count ({PartLookups.PartLookupID})"
        Me.Field12.Top = 0.1666667!
        Me.Field12.Width = 0.5!
        '
        'Text1
        '
        Me.Text1.Height = 0.1666667!
        Me.Text1.HyperLink = Nothing
        Me.Text1.Left = 0.04166667!
        Me.Text1.Name = "Text1"
        Me.Text1.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text1.Text = "Grand Totals:"
        Me.Text1.Top = 0.1944444!
        Me.Text1.Width = 1.068056!
        '
        'Field18
        '
        Me.Field18.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Double
        Me.Field18.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field18.CanGrow = False
        Me.Field18.DataField = "NumberOfLocates"
        Me.Field18.Height = 0.1666667!
        Me.Field18.Left = 6.833333!
        Me.Field18.Name = "Field18"
        Me.Field18.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: center"
        Me.Field18.SummaryGroup = "Section1"
        Me.Field18.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.Field18.Text = "Sum ({@NumberOfLocates})"
        Me.Field18.Top = 0.1666667!
        Me.Field18.Width = 0.6666667!
        '
        'Line9
        '
        Me.Line9.Height = 0.0!
        Me.Line9.Left = 0.0!
        Me.Line9.LineWeight = 2.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.4993055!
        Me.Line9.Width = 7.5!
        Me.Line9.X1 = 0.0!
        Me.Line9.X2 = 7.5!
        Me.Line9.Y1 = 0.4993055!
        Me.Line9.Y2 = 0.4993055!
        '
        'Section2
        '
        Me.Section2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Text11, Me.Text9, Me.Text8, Me.Text6, Me.Text3, Me.Text2, Me.Field13, Me.Field14, Me.Line7, Me.Line8})
        Me.Section2.Height = 0.94375!
        Me.Section2.Name = "Section2"
        '
        'Text11
        '
        Me.Text11.Height = 0.1666667!
        Me.Text11.HyperLink = Nothing
        Me.Text11.Left = 0.0!
        Me.Text11.Name = "Text11"
        Me.Text11.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text11.Text = "Employee Name:"
        Me.Text11.Top = 0.75!
        Me.Text11.Width = 1.208333!
        '
        'Text9
        '
        Me.Text9.Height = 0.3333333!
        Me.Text9.HyperLink = Nothing
        Me.Text9.Left = 1.333333!
        Me.Text9.Name = "Text9"
        Me.Text9.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text9.Text = "Date & Time Of Lookup:"
        Me.Text9.Top = 0.5833333!
        Me.Text9.Width = 1.5!
        '
        'Text8
        '
        Me.Text8.Height = 0.3333333!
        Me.Text8.HyperLink = Nothing
        Me.Text8.Left = 3.583333!
        Me.Text8.Name = "Text8"
        Me.Text8.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text8.Text = "Inventory Number:"
        Me.Text8.Top = 0.5833333!
        Me.Text8.Width = 0.9166667!
        '
        'Text6
        '
        Me.Text6.Height = 0.1666667!
        Me.Text6.HyperLink = Nothing
        Me.Text6.Left = 4.75!
        Me.Text6.Name = "Text6"
        Me.Text6.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text6.Text = "Year & Model:"
        Me.Text6.Top = 0.75!
        Me.Text6.Width = 1.083333!
        '
        'Text3
        '
        Me.Text3.Height = 0.3333333!
        Me.Text3.HyperLink = Nothing
        Me.Text3.Left = 3.0!
        Me.Text3.Name = "Text3"
        Me.Text3.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text3.Text = "Part Code:"
        Me.Text3.Top = 0.5833333!
        Me.Text3.Width = 0.4013889!
        '
        'Text2
        '
        Me.Text2.Height = 0.3333333!
        Me.Text2.HyperLink = Nothing
        Me.Text2.Left = 5.916667!
        Me.Text2.Name = "Text2"
        Me.Text2.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Text2.Text = "Locates Performed:"
        Me.Text2.Top = 0.5833333!
        Me.Text2.Width = 1.333333!
        '
        'Field13
        '
        Me.Field13.CanGrow = False
        Me.Field13.Height = 0.2666667!
        Me.Field13.Left = 0.04166667!
        Me.Field13.Name = "Field13"
        Me.Field13.Style = "background-color: White; color: Black; font-family: Tahoma; font-size: 16pt; font" & _
            "-weight: bold; text-align: left"
        Me.Field13.Text = "DRASARIO Locate History"
        Me.Field13.Top = 0.0!
        Me.Field13.Width = 3.895139!
        '
        'Field14
        '
        Me.Field14.CanGrow = False
        Me.Field14.DataField = "=System.DateTime.Now.ToString(""yyyy/MM/dd"")"
        Me.Field14.Height = 0.1666667!
        Me.Field14.Left = 0.042!
        Me.Field14.Name = "Field14"
        Me.Field14.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field14.Text = "PrintDate"
        Me.Field14.Top = 0.277!
        Me.Field14.Width = 1.125!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 0.0!
        Me.Line7.LineWeight = 4.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.5166667!
        Me.Line7.Width = 7.5!
        Me.Line7.X1 = 0.0!
        Me.Line7.X2 = 7.5!
        Me.Line7.Y1 = 0.5166667!
        Me.Line7.Y2 = 0.5166667!
        '
        'Line8
        '
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 0.0!
        Me.Line8.LineWeight = 2.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.9166667!
        Me.Line8.Width = 7.5!
        Me.Line8.X1 = 0.0!
        Me.Line8.X2 = 7.5!
        Me.Line8.Y1 = 0.9166667!
        Me.Line8.Y2 = 0.9166667!
        '
        'Section5
        '
        Me.Section5.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field15, Me.Text7, Me.Line10})
        Me.Section5.Height = 0.5048611!
        Me.Section5.Name = "Section5"
        '
        'Field15
        '
        Me.Field15.CanGrow = False
        Me.Field15.Height = 0.1666667!
        Me.Field15.Left = 6.833333!
        Me.Field15.Name = "Field15"
        Me.Field15.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field15.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.Field15.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.Field15.Text = "PageNumber"
        Me.Field15.Top = 0.3333333!
        Me.Field15.Width = 0.6583334!
        '
        'Text7
        '
        Me.Text7.Height = 0.1666667!
        Me.Text7.HyperLink = Nothing
        Me.Text7.Left = 0.08333334!
        Me.Text7.Name = "Text7"
        Me.Text7.Style = "background-color: White; color: Black; font-family: Tahoma; font-size: 8pt; text-" & _
            "align: left"
        Me.Text7.Text = "*The number of locates actually performed may be higher if the same type of locat" & _
            "e was performed on a part twice."
        Me.Text7.Top = 0.3333333!
        Me.Text7.Width = 6.75!
        '
        'Line10
        '
        Me.Line10.Height = 0.0!
        Me.Line10.Left = 0.0!
        Me.Line10.LineWeight = 4.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.1381944!
        Me.Line10.Width = 7.5!
        Me.Line10.X1 = 0.0!
        Me.Line10.X2 = 7.5!
        Me.Line10.Y1 = 0.1381944!
        Me.Line10.Y2 = 0.1381944!
        '
        'Section6
        '
        Me.Section6.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field16, Me.Line11})
        Me.Section6.DataField = "EmployeeName"
        Me.Section6.Height = 0.3333333!
        Me.Section6.KeepTogether = True
        Me.Section6.Name = "Section6"
        '
        'Field16
        '
        Me.Field16.CanGrow = False
        Me.Field16.DataField = "EmployeeName"
        Me.Field16.Height = 0.1666667!
        Me.Field16.Left = 0.042!
        Me.Field16.Name = "Field16"
        Me.Field16.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Field16.Text = "GroupName EmployeeName"
        Me.Field16.Top = 0.126!
        Me.Field16.Width = 1.068056!
        '
        'Line11
        '
        Me.Line11.Height = 0.0!
        Me.Line11.Left = 0.0!
        Me.Line11.LineWeight = 2.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.3048611!
        Me.Line11.Width = 7.5!
        Me.Line11.X1 = 0.0!
        Me.Line11.X2 = 7.5!
        Me.Line11.Y1 = 0.3048611!
        Me.Line11.Y2 = 0.3048611!
        '
        'Section7
        '
        Me.Section7.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field11, Me.Field17, Me.Text4, Me.Text10, Me.Field8, Me.Line12})
        Me.Section7.Height = 0.4652778!
        Me.Section7.KeepTogether = True
        Me.Section7.Name = "Section7"
        '
        'Field11
        '
        Me.Field11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field11.CanGrow = False
        Me.Field11.DataField = "PartLookupID"
        Me.Field11.Height = 0.1666667!
        Me.Field11.Left = 3.75!
        Me.Field11.Name = "Field11"
        Me.Field11.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: center"
        Me.Field11.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Count
        Me.Field11.SummaryGroup = "Section6"
        Me.Field11.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.Field11.Text = "Count ({PartLookups.PartLookupID}, {PartLookups.EmployeeName})"
        Me.Field11.Top = 0.1666667!
        Me.Field11.Width = 0.5!
        '
        'Field17
        '
        Me.Field17.CanGrow = False
        Me.Field17.DataField = "EmployeeName"
        Me.Field17.Height = 0.1666667!
        Me.Field17.Left = 0.04166667!
        Me.Field17.Name = "Field17"
        Me.Field17.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: left"
        Me.Field17.Text = "GroupName EmployeeName"
        Me.Field17.Top = 0.1666667!
        Me.Field17.Width = 1.068056!
        '
        'Text4
        '
        Me.Text4.Height = 0.1666667!
        Me.Text4.HyperLink = Nothing
        Me.Text4.Left = 1.5!
        Me.Text4.Name = "Text4"
        Me.Text4.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Text4.Text = "Number Of Exchange Lookups:"
        Me.Text4.Top = 0.1666667!
        Me.Text4.Width = 2.083333!
        '
        'Text10
        '
        Me.Text10.Height = 0.1666667!
        Me.Text10.HyperLink = Nothing
        Me.Text10.Left = 4.666667!
        Me.Text10.Name = "Text10"
        Me.Text10.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Text10.Text = "Number Of Locates Performed*:"
        Me.Text10.Top = 0.1666667!
        Me.Text10.Width = 2.083333!
        '
        'Field8
        '
        Me.Field8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field8.CanGrow = False
        Me.Field8.DataField = "NumberOfLocates"
        Me.Field8.Height = 0.1666667!
        Me.Field8.Left = 6.833333!
        Me.Field8.Name = "Field8"
        Me.Field8.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; te" & _
            "xt-align: center"
        Me.Field8.SummaryGroup = "Section6"
        Me.Field8.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.Field8.Text = "Sum ({@NumberOfLocates}, {PartLookups.EmployeeName})"
        Me.Field8.Top = 0.1666667!
        Me.Field8.Width = 0.6666667!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 0.0!
        Me.Line12.LineWeight = 2.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.0!
        Me.Line12.Width = 7.5!
        Me.Line12.X1 = 0.0!
        Me.Line12.X2 = 7.5!
        Me.Line12.Y1 = 0.0!
        Me.Line12.Y2 = 0.0!
        '
        'NumberOfLocates
        '
        Me.NumberOfLocates.DefaultValue = "0"
        Me.NumberOfLocates.FieldType = DataDynamics.ActiveReports.FieldTypeEnum.Double
        Me.NumberOfLocates.Formula = "CleanedLocateTypes.Length"
        Me.NumberOfLocates.Name = "NumberOfLocates"
        Me.NumberOfLocates.Tag = Nothing
        '
        'ReportLocateHistory
        '
        Me.MasterReport = False
        Me.CalculatedFields.Add(Me.NumberOfLocates)
        SqlDBDataSource1.ConnectionString = "data source=localhost;initial catalog=DRASARIO;integrated security=SSPI;persist se" & _
            "curity info=False"
        SqlDBDataSource1.SQL = resources.GetString("SqlDBDataSource1.SQL")
        Me.DataSource = SqlDBDataSource1
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.Section1)
        Me.Sections.Add(Me.Section2)
        Me.Sections.Add(Me.Section6)
        Me.Sections.Add(Me.Section3)
        Me.Sections.Add(Me.Section7)
        Me.Sections.Add(Me.Section5)
        Me.Sections.Add(Me.Section4)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Section3 As DataDynamics.ActiveReports.Detail
    Private WithEvents Field3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Section1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Section4 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents Field12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Text1 As DataDynamics.ActiveReports.Label
    Private WithEvents Field18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents Section2 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Text11 As DataDynamics.ActiveReports.Label
    Private WithEvents Text9 As DataDynamics.ActiveReports.Label
    Private WithEvents Text8 As DataDynamics.ActiveReports.Label
    Private WithEvents Text6 As DataDynamics.ActiveReports.Label
    Private WithEvents Text3 As DataDynamics.ActiveReports.Label
    Private WithEvents Text2 As DataDynamics.ActiveReports.Label
    Private WithEvents Field13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Section5 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents Field15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Text7 As DataDynamics.ActiveReports.Label
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Section6 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Field16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Section7 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Field11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Text4 As DataDynamics.ActiveReports.Label
    Private WithEvents Text10 As DataDynamics.ActiveReports.Label
    Private WithEvents Field8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents NumberOfLocates As DataDynamics.ActiveReports.Field
End Class
