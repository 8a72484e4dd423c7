''' <summary>
''' Prints one record from the ENL table as a one-page form: name and store, yard, contact details,
''' bill-to and ship-to addresses, purchase-order, tax and finance terms, notes, and install and
''' review dates. The constructor stores the requested name and store number. InitializeComponent
''' lays out the sections and binds each text box to an ENL column. ReportStart then replaces the
''' designer's sample query with one for the stored values. The two fields must hold their final
''' values before the report runs, and PartLocatorMain.dbCN must already carry its connection string
''' by then. The header adds the print date and time.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class ReportENL

    Inherits DataDynamics.ActiveReports.ActiveReport
	''' <summary>
	''' Both values are kept in fields and used only when ReportStart builds the query. Changing
	''' them after the report starts has no effect on the data shown.
	''' </summary>
	Public Sub New(ByVal ENLName As String, ByVal StoreNumber As String)
        ' Field initializers run right after this base call, so the sample defaults are set first.
        ' InitializeComponent then builds the layout, and only after that do the arguments
        ' overwrite the defaults.
        MyBase.New()
		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()
		'---- Class initialization on
        theENLName = ENLName  'sets the from the calling form
        ' The String parameter is converted to the Integer field here. A store number that is not
        ' numeric, such as "12a", throws at construction, before any query is built.
        theStoreNumber = StoreNumber 'sets the from the calling form

	End Sub

	'ActiveReports automatically disposes the Detail objects, so
	'this method is not necessary.  You must keep it if you
	'have additional resources to dispose
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only passes the call on and releases nothing of its own. Any resource added to this
		' class must be freed before MyBase.Dispose.
		MyBase.Dispose(disposing)
	End Sub

    ''' <summary>
    ''' The constructor always overwrites these defaults. They match the sample query set in the
    ''' designer.
    ''' </summary>
    Public theENLName As String = "SAMPLEYARD"
    ''' <summary>
    ''' Both fields are public and are read only when ReportStart fires, so a caller can still
    ''' change them between construction and running the report. Any Integer, negative ones
    ''' included, gives valid SQL, such as StoreNumber = -3.
    ''' </summary>
    Public theStoreNumber As Integer = 1

#Region " ActiveReports Designer generated code "

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As Resources.ResourceManager = New Resources.ResourceManager(GetType(ReportENL))
        Dim SqlDBDataSource1 As DataDynamics.ActiveReports.DataSources.SqlDBDataSource = New DataDynamics.ActiveReports.DataSources.SqlDBDataSource()
        Me.Section3 = New DataDynamics.ActiveReports.Detail
        Me.Section1 = New DataDynamics.ActiveReports.ReportHeader
        Me.Section4 = New DataDynamics.ActiveReports.ReportFooter
        Me.Section2 = New DataDynamics.ActiveReports.PageHeader
        Me.Section5 = New DataDynamics.ActiveReports.PageFooter
        Me.Field38 = New DataDynamics.ActiveReports.TextBox
        Me.Field39 = New DataDynamics.ActiveReports.TextBox
        Me.Field40 = New DataDynamics.ActiveReports.TextBox
        Me.Field1 = New DataDynamics.ActiveReports.TextBox
        Me.Field2 = New DataDynamics.ActiveReports.TextBox
        Me.Field3 = New DataDynamics.ActiveReports.TextBox
        Me.Field4 = New DataDynamics.ActiveReports.TextBox
        Me.Text2 = New DataDynamics.ActiveReports.Label
        Me.Text3 = New DataDynamics.ActiveReports.Label
        Me.Text4 = New DataDynamics.ActiveReports.Label
        Me.Field5 = New DataDynamics.ActiveReports.TextBox
        Me.Field6 = New DataDynamics.ActiveReports.TextBox
        Me.Field7 = New DataDynamics.ActiveReports.TextBox
        Me.Field8 = New DataDynamics.ActiveReports.TextBox
        Me.Field9 = New DataDynamics.ActiveReports.TextBox
        Me.Field10 = New DataDynamics.ActiveReports.TextBox
        Me.Field11 = New DataDynamics.ActiveReports.TextBox
        Me.Field12 = New DataDynamics.ActiveReports.TextBox
        Me.Field13 = New DataDynamics.ActiveReports.TextBox
        Me.Field14 = New DataDynamics.ActiveReports.TextBox
        Me.Field15 = New DataDynamics.ActiveReports.TextBox
        Me.Field16 = New DataDynamics.ActiveReports.TextBox
        Me.Field17 = New DataDynamics.ActiveReports.TextBox
        Me.Field18 = New DataDynamics.ActiveReports.TextBox
        Me.Field19 = New DataDynamics.ActiveReports.TextBox
        Me.Field20 = New DataDynamics.ActiveReports.TextBox
        Me.Field21 = New DataDynamics.ActiveReports.TextBox
        Me.Field22 = New DataDynamics.ActiveReports.TextBox
        Me.Field23 = New DataDynamics.ActiveReports.TextBox
        Me.Field24 = New DataDynamics.ActiveReports.TextBox
        Me.Field25 = New DataDynamics.ActiveReports.TextBox
        Me.Field26 = New DataDynamics.ActiveReports.TextBox
        Me.Field27 = New DataDynamics.ActiveReports.TextBox
        Me.Field28 = New DataDynamics.ActiveReports.TextBox
        Me.Field29 = New DataDynamics.ActiveReports.TextBox
        Me.Field30 = New DataDynamics.ActiveReports.TextBox
        Me.Field31 = New DataDynamics.ActiveReports.TextBox
        Me.Field32 = New DataDynamics.ActiveReports.TextBox
        Me.Field33 = New DataDynamics.ActiveReports.TextBox
        Me.Field34 = New DataDynamics.ActiveReports.TextBox
        Me.Field35 = New DataDynamics.ActiveReports.TextBox
        Me.Field36 = New DataDynamics.ActiveReports.TextBox
        Me.Field37 = New DataDynamics.ActiveReports.TextBox
        Me.Text39 = New DataDynamics.ActiveReports.Label
        Me.Text40 = New DataDynamics.ActiveReports.Label
        Me.Text41 = New DataDynamics.ActiveReports.Label
        Me.Text42 = New DataDynamics.ActiveReports.Label
        Me.Text43 = New DataDynamics.ActiveReports.Label
        Me.Text44 = New DataDynamics.ActiveReports.Label
        Me.Text45 = New DataDynamics.ActiveReports.Label
        Me.Text46 = New DataDynamics.ActiveReports.Label
        Me.Text47 = New DataDynamics.ActiveReports.Label
        Me.Text48 = New DataDynamics.ActiveReports.Label
        Me.Text49 = New DataDynamics.ActiveReports.Label
        Me.Text50 = New DataDynamics.ActiveReports.Label
        Me.Text51 = New DataDynamics.ActiveReports.Label
        Me.Text52 = New DataDynamics.ActiveReports.Label
        Me.Text53 = New DataDynamics.ActiveReports.Label
        Me.Text54 = New DataDynamics.ActiveReports.Label
        Me.Text55 = New DataDynamics.ActiveReports.Label
        Me.Text56 = New DataDynamics.ActiveReports.Label
        Me.Text57 = New DataDynamics.ActiveReports.Label
        CType(Me.Field38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Section3
        '
        Me.Section3.ColumnSpacing = 0.0!
        Me.Section3.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field1, Me.Field2, Me.Field3, Me.Field4, Me.Text2, Me.Text3, Me.Text4, Me.Field5, Me.Field6, Me.Field7, Me.Field8, Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field30, Me.Field31, Me.Field32, Me.Field33, Me.Field34, Me.Field35, Me.Field36, Me.Field37, Me.Text39, Me.Text40, Me.Text41, Me.Text42, Me.Text43, Me.Text44, Me.Text45, Me.Text46, Me.Text47, Me.Text48, Me.Text49, Me.Text50, Me.Text51, Me.Text52, Me.Text53, Me.Text54, Me.Text55, Me.Text56, Me.Text57})
        Me.Section3.Height = 8.340278!
        Me.Section3.KeepTogether = True
        Me.Section3.Name = "Section3"
        '
        'Section1
        '
        Me.Section1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field38, Me.Field39, Me.Field40})
        Me.Section1.Height = 0.4791667!
        Me.Section1.Name = "Section1"
        '
        'Section4
        '
        Me.Section4.Height = 0.0!
        Me.Section4.KeepTogether = True
        Me.Section4.Name = "Section4"
        '
        'Section2
        '
        Me.Section2.Height = 0.0!
        Me.Section2.Name = "Section2"
        '
        'Section5
        '
        Me.Section5.Height = 0.0!
        Me.Section5.Name = "Section5"
        '
        'Field38
        '
        Me.Field38.CanGrow = False
        Me.Field38.DataField = "=System.DateTime.Now.ToString(""yyyy/MM/dd"")"
        Me.Field38.Height = 0.1666667!
        Me.Field38.Left = 6.166667!
        Me.Field38.Name = "Field38"
        Me.Field38.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: right"
        Me.Field38.Text = "PrintDate"
        Me.Field38.Top = 0.08333334!
        Me.Field38.Width = 1.083333!
        '
        'Field39
        '
        Me.Field39.CanGrow = False
        Me.Field39.DataField = "=System.DateTime.Now.ToString(""HH:mm:ss"")"
        Me.Field39.Height = 0.1666667!
        Me.Field39.Left = 6.166667!
        Me.Field39.Name = "Field39"
        Me.Field39.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: right"
        Me.Field39.Text = "PrintTime"
        Me.Field39.Top = 0.25!
        Me.Field39.Width = 1.083333!
        '
        'Field40
        '
        Me.Field40.CanGrow = False
        Me.Field40.Height = 0.25!
        Me.Field40.Left = 0.08333334!
        Me.Field40.Name = "Field40"
        Me.Field40.Style = "background-color: White; color: Black; font-family: Tahoma; font-size: 14pt; fo" & _
            "nt-weight: bold; text-align: left; text-decoration: underline"
        Me.Field40.Text = "DRASARIO ENL Record"
        Me.Field40.Top = 0.08333334!
        Me.Field40.Width = 5.25!
        '
        'Field1
        '
        Me.Field1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field1.CanGrow = False
        Me.Field1.DataField = "ENLName"
        Me.Field1.Height = 0.1666667!
        Me.Field1.Left = 1.833333!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field1.Text = "ENLName"
        Me.Field1.Top = 0.1666667!
        Me.Field1.Width = 1.447917!
        '
        'Field2
        '
        Me.Field2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field2.CanGrow = False
        Me.Field2.DataField = "StoreNumber"
        Me.Field2.Height = 0.1666667!
        Me.Field2.Left = 3.25!
        Me.Field2.Name = "Field2"
        Me.Field2.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field2.Text = "StoreNumber"
        Me.Field2.Top = 0.1666667!
        Me.Field2.Width = 0.8333333!
        '
        'Field3
        '
        Me.Field3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field3.CanGrow = False
        Me.Field3.DataField = "YardName"
        Me.Field3.Height = 0.1666667!
        Me.Field3.Left = 1.833333!
        Me.Field3.Name = "Field3"
        Me.Field3.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Field3.Text = "YardName"
        Me.Field3.Top = 0.4166667!
        Me.Field3.Width = 3.333333!
        '
        'Field4
        '
        Me.Field4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field4.CanGrow = False
        Me.Field4.DataField = "DRASARIOInstallDate"
        Me.Field4.Height = 0.1666667!
        Me.Field4.Left = 1.833333!
        Me.Field4.Name = "Field4"
        Me.Field4.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field4.Text = "DRASARIOInstallDate"
        Me.Field4.Top = 6.75!
        Me.Field4.Width = 1.25!
        '
        'Text2
        '
        Me.Text2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text2.Height = 0.1666667!
        Me.Text2.HyperLink = Nothing
        Me.Text2.Left = 0.08333334!
        Me.Text2.Name = "Text2"
        Me.Text2.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text2.Text = "DRASARIO Name & Store #:"
        Me.Text2.Top = 0.1666667!
        Me.Text2.Width = 1.75!
        '
        'Text3
        '
        Me.Text3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text3.Height = 0.1666667!
        Me.Text3.HyperLink = Nothing
        Me.Text3.Left = 0.08333334!
        Me.Text3.Name = "Text3"
        Me.Text3.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text3.Text = "Yard Name:"
        Me.Text3.Top = 0.4166667!
        Me.Text3.Width = 1.75!
        '
        'Text4
        '
        Me.Text4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text4.Height = 0.1666667!
        Me.Text4.HyperLink = Nothing
        Me.Text4.Left = 0.08333334!
        Me.Text4.Name = "Text4"
        Me.Text4.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text4.Text = "DRASARIO Install Date:"
        Me.Text4.Top = 6.75!
        Me.Text4.Width = 1.75!
        '
        'Field5
        '
        Me.Field5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field5.CanGrow = False
        Me.Field5.DataField = "MemberDRASARIOGold"
        Me.Field5.Height = 0.1666667!
        Me.Field5.Left = 1.833333!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field5.Text = "MemberDRASARIOGold"
        Me.Field5.Top = 7.0!
        Me.Field5.Width = 1.166667!
        '
        'Field6
        '
        Me.Field6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field6.CanGrow = False
        Me.Field6.DataField = "MemberDRASARIOReview"
        Me.Field6.Height = 0.1666667!
        Me.Field6.Left = 1.833333!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field6.Text = "MemberDRASARIOReview"
        Me.Field6.Top = 7.25!
        Me.Field6.Width = 1.229167!
        '
        'Field7
        '
        Me.Field7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field7.CanGrow = False
        Me.Field7.DataField = "DRASARIOReviewDate1"
        Me.Field7.Height = 0.1666667!
        Me.Field7.Left = 1.833333!
        Me.Field7.Name = "Field7"
        Me.Field7.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field7.Text = "DRASARIOReviewDate1"
        Me.Field7.Top = 7.5!
        Me.Field7.Width = 1.25!
        '
        'Field8
        '
        Me.Field8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field8.CanGrow = False
        Me.Field8.DataField = "DRASARIOReviewDate2"
        Me.Field8.Height = 0.1666667!
        Me.Field8.Left = 1.833333!
        Me.Field8.Name = "Field8"
        Me.Field8.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field8.Text = "DRASARIOReviewDate2"
        Me.Field8.Top = 7.75!
        Me.Field8.Width = 1.25!
        '
        'Field9
        '
        Me.Field9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field9.CanGrow = False
        Me.Field9.DataField = "DRASARIOReviewDate3"
        Me.Field9.Height = 0.1666667!
        Me.Field9.Left = 1.833333!
        Me.Field9.Name = "Field9"
        Me.Field9.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field9.Text = "DRASARIOReviewDate3"
        Me.Field9.Top = 8.0!
        Me.Field9.Width = 1.25!
        '
        'Field10
        '
        Me.Field10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field10.CanGrow = False
        Me.Field10.DataField = "TimeZone"
        Me.Field10.Height = 0.1666667!
        Me.Field10.Left = 2.083333!
        Me.Field10.Name = "Field10"
        Me.Field10.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field10.Text = "TimeZone"
        Me.Field10.Top = 4.416667!
        Me.Field10.Width = 1.75!
        '
        'Field11
        '
        Me.Field11.CanGrow = False
        Me.Field11.DataField = "Notes1"
        Me.Field11.Height = 0.1666667!
        Me.Field11.Left = 1.833333!
        Me.Field11.Name = "Field11"
        Me.Field11.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field11.Text = "Notes1"
        Me.Field11.Top = 5.666667!
        Me.Field11.Width = 3.333333!
        '
        'Field12
        '
        Me.Field12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field12.CanGrow = False
        Me.Field12.DataField = "Notes2"
        Me.Field12.Height = 0.1666667!
        Me.Field12.Left = 1.833333!
        Me.Field12.Name = "Field12"
        Me.Field12.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field12.Text = "Notes2"
        Me.Field12.Top = 5.833333!
        Me.Field12.Width = 3.333333!
        '
        'Field13
        '
        Me.Field13.CanGrow = False
        Me.Field13.DataField = "BillToAddress1"
        Me.Field13.Height = 0.1666667!
        Me.Field13.Left = 0.08333334!
        Me.Field13.Name = "Field13"
        Me.Field13.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field13.Text = "BillToAddress1"
        Me.Field13.Top = 2.833333!
        Me.Field13.Width = 3.333333!
        '
        'Field14
        '
        Me.Field14.CanGrow = False
        Me.Field14.DataField = "BillToAddress2"
        Me.Field14.Height = 0.1666667!
        Me.Field14.Left = 0.08333334!
        Me.Field14.Name = "Field14"
        Me.Field14.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field14.Text = "BillToAddress2"
        Me.Field14.Top = 3.0!
        Me.Field14.Width = 3.333333!
        '
        'Field15
        '
        Me.Field15.CanGrow = False
        Me.Field15.DataField = "BillToCity"
        Me.Field15.Height = 0.1666667!
        Me.Field15.Left = 0.08333334!
        Me.Field15.Name = "Field15"
        Me.Field15.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field15.Text = "BillToCity"
        Me.Field15.Top = 3.166667!
        Me.Field15.Width = 3.333333!
        '
        'Field16
        '
        Me.Field16.CanGrow = False
        Me.Field16.DataField = "BillToState"
        Me.Field16.Height = 0.1666667!
        Me.Field16.Left = 0.08333334!
        Me.Field16.Name = "Field16"
        Me.Field16.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field16.Text = "BillToState"
        Me.Field16.Top = 3.333333!
        Me.Field16.Width = 3.333333!
        '
        'Field17
        '
        Me.Field17.CanGrow = False
        Me.Field17.DataField = "BillToPostalCode"
        Me.Field17.Height = 0.1666667!
        Me.Field17.Left = 0.08333334!
        Me.Field17.Name = "Field17"
        Me.Field17.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field17.Text = "BillToPostalCode"
        Me.Field17.Top = 3.5!
        Me.Field17.Width = 3.333333!
        '
        'Field18
        '
        Me.Field18.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field18.CanGrow = False
        Me.Field18.DataField = "BillToCountry"
        Me.Field18.Height = 0.1666667!
        Me.Field18.Left = 0.08333334!
        Me.Field18.Name = "Field18"
        Me.Field18.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field18.Text = "BillToCountry"
        Me.Field18.Top = 3.666667!
        Me.Field18.Width = 3.333333!
        '
        'Field19
        '
        Me.Field19.CanGrow = False
        Me.Field19.DataField = "ShipToAttentionLine"
        Me.Field19.Height = 0.1666667!
        Me.Field19.Left = 3.583333!
        Me.Field19.Name = "Field19"
        Me.Field19.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field19.Text = "ShipToAttentionLine"
        Me.Field19.Top = 2.666667!
        Me.Field19.Width = 3.333333!
        '
        'Field20
        '
        Me.Field20.CanGrow = False
        Me.Field20.DataField = "BillToAttentionLine"
        Me.Field20.Height = 0.1666667!
        Me.Field20.Left = 0.08333334!
        Me.Field20.Name = "Field20"
        Me.Field20.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field20.Text = "BillToAttentionLine"
        Me.Field20.Top = 2.666667!
        Me.Field20.Width = 3.333333!
        '
        'Field21
        '
        Me.Field21.CanGrow = False
        Me.Field21.DataField = "ShipToAddress1"
        Me.Field21.Height = 0.1666667!
        Me.Field21.Left = 3.583333!
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field21.Text = "ShipToAddress1"
        Me.Field21.Top = 2.833333!
        Me.Field21.Width = 3.333333!
        '
        'Field22
        '
        Me.Field22.CanGrow = False
        Me.Field22.DataField = "ShipToAddress2"
        Me.Field22.Height = 0.1666667!
        Me.Field22.Left = 3.583333!
        Me.Field22.Name = "Field22"
        Me.Field22.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field22.Text = "ShipToAddress2"
        Me.Field22.Top = 3.0!
        Me.Field22.Width = 3.333333!
        '
        'Field23
        '
        Me.Field23.CanGrow = False
        Me.Field23.DataField = "ShipToCity"
        Me.Field23.Height = 0.1666667!
        Me.Field23.Left = 3.583333!
        Me.Field23.Name = "Field23"
        Me.Field23.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field23.Text = "ShipToCity"
        Me.Field23.Top = 3.166667!
        Me.Field23.Width = 3.333333!
        '
        'Field24
        '
        Me.Field24.CanGrow = False
        Me.Field24.DataField = "ShipToState"
        Me.Field24.Height = 0.1666667!
        Me.Field24.Left = 3.583333!
        Me.Field24.Name = "Field24"
        Me.Field24.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field24.Text = "ShipToState"
        Me.Field24.Top = 3.333333!
        Me.Field24.Width = 3.333333!
        '
        'Field25
        '
        Me.Field25.CanGrow = False
        Me.Field25.DataField = "ShipToPostalCode"
        Me.Field25.Height = 0.1666667!
        Me.Field25.Left = 3.583333!
        Me.Field25.Name = "Field25"
        Me.Field25.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field25.Text = "ShipToPostalCode"
        Me.Field25.Top = 3.5!
        Me.Field25.Width = 3.333333!
        '
        'Field26
        '
        Me.Field26.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field26.CanGrow = False
        Me.Field26.DataField = "ShipToCountry"
        Me.Field26.Height = 0.1666667!
        Me.Field26.Left = 3.583333!
        Me.Field26.Name = "Field26"
        Me.Field26.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field26.Text = "ShipToCountry"
        Me.Field26.Top = 3.666667!
        Me.Field26.Width = 3.333333!
        '
        'Field27
        '
        Me.Field27.CanGrow = False
        Me.Field27.DataField = "FreightNotes1"
        Me.Field27.Height = 0.1666667!
        Me.Field27.Left = 1.833333!
        Me.Field27.Name = "Field27"
        Me.Field27.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field27.Text = "FreightNotes1"
        Me.Field27.Top = 6.083333!
        Me.Field27.Width = 3.333333!
        '
        'Field28
        '
        Me.Field28.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field28.CanGrow = False
        Me.Field28.DataField = "FreightNotes2"
        Me.Field28.Height = 0.1666667!
        Me.Field28.Left = 1.833333!
        Me.Field28.Name = "Field28"
        Me.Field28.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field28.Text = "FreightNotes2"
        Me.Field28.Top = 6.25!
        Me.Field28.Width = 3.333333!
        '
        'Field29
        '
        Me.Field29.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field29.CanGrow = False
        Me.Field29.DataField = "ContactName"
        Me.Field29.Height = 0.1666667!
        Me.Field29.Left = 1.833333!
        Me.Field29.Name = "Field29"
        Me.Field29.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field29.Text = "ContactName"
        Me.Field29.Top = 0.9166667!
        Me.Field29.Width = 3.333333!
        '
        'Field30
        '
        Me.Field30.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field30.CanGrow = False
        Me.Field30.DataField = "ContactPhone1"
        Me.Field30.Height = 0.1666667!
        Me.Field30.Left = 1.833333!
        Me.Field30.Name = "Field30"
        Me.Field30.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field30.Text = "ContactPhone1"
        Me.Field30.Top = 1.166667!
        Me.Field30.Width = 3.333333!
        '
        'Field31
        '
        Me.Field31.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field31.CanGrow = False
        Me.Field31.DataField = "ContactPhone2"
        Me.Field31.Height = 0.1666667!
        Me.Field31.Left = 1.833333!
        Me.Field31.Name = "Field31"
        Me.Field31.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field31.Text = "ContactPhone2"
        Me.Field31.Top = 1.416667!
        Me.Field31.Width = 3.333333!
        '
        'Field32
        '
        Me.Field32.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field32.CanGrow = False
        Me.Field32.DataField = "ContactFax"
        Me.Field32.Height = 0.1666667!
        Me.Field32.Left = 1.833333!
        Me.Field32.Name = "Field32"
        Me.Field32.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field32.Text = "ContactFax"
        Me.Field32.Top = 1.666667!
        Me.Field32.Width = 3.333333!
        '
        'Field33
        '
        Me.Field33.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field33.CanGrow = False
        Me.Field33.DataField = "ContactEmail"
        Me.Field33.Height = 0.1666667!
        Me.Field33.Left = 1.833333!
        Me.Field33.Name = "Field33"
        Me.Field33.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field33.Text = "ContactEmail"
        Me.Field33.Top = 1.916667!
        Me.Field33.Width = 3.333333!
        '
        'Field34
        '
        Me.Field34.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field34.CanGrow = False
        Me.Field34.DataField = "TaxExemptID"
        Me.Field34.Height = 0.1666667!
        Me.Field34.Left = 2.083333!
        Me.Field34.Name = "Field34"
        Me.Field34.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field34.Text = "TaxExemptID"
        Me.Field34.Top = 4.666667!
        Me.Field34.Width = 1.75!
        '
        'Field35
        '
        Me.Field35.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field35.CanGrow = False
        Me.Field35.DataField = "IsPORequired"
        Me.Field35.Height = 0.1666667!
        Me.Field35.Left = 2.083333!
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field35.Text = "IsPORequired"
        Me.Field35.Top = 4.166667!
        Me.Field35.Width = 1.75!
        '
        'Field36
        '
        Me.Field36.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field36.CanGrow = False
        Me.Field36.DataField = "FinanceChargeRate"
        Me.Field36.Height = 0.1666667!
        Me.Field36.Left = 2.083333!
        Me.Field36.Name = "Field36"
        Me.Field36.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field36.Text = "FinanceChargeRate"
        Me.Field36.Top = 4.916667!
        Me.Field36.Width = 1.75!
        '
        'Field37
        '
        Me.Field37.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Field37.CanGrow = False
        Me.Field37.DataField = "ChargeAppliedAfterNumDays"
        Me.Field37.Height = 0.1666667!
        Me.Field37.Left = 2.083333!
        Me.Field37.Name = "Field37"
        Me.Field37.Style = "background-color: White; color: Black; font-family: Tahoma; text-align: left"
        Me.Field37.Text = "ChargeAppliedAfterNumDays"
        Me.Field37.Top = 5.166667!
        Me.Field37.Width = 1.75!
        '
        'Text39
        '
        Me.Text39.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text39.Height = 0.1666667!
        Me.Text39.HyperLink = Nothing
        Me.Text39.Left = 0.08333334!
        Me.Text39.Name = "Text39"
        Me.Text39.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text39.Text = "Member DRASARIO Gold:"
        Me.Text39.Top = 7.0!
        Me.Text39.Width = 1.75!
        '
        'Text40
        '
        Me.Text40.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text40.Height = 0.1666667!
        Me.Text40.HyperLink = Nothing
        Me.Text40.Left = 0.08333334!
        Me.Text40.Name = "Text40"
        Me.Text40.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text40.Text = "Member DRASARIO Review:"
        Me.Text40.Top = 7.25!
        Me.Text40.Width = 1.75!
        '
        'Text41
        '
        Me.Text41.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text41.Height = 0.1666667!
        Me.Text41.HyperLink = Nothing
        Me.Text41.Left = 0.08333334!
        Me.Text41.Name = "Text41"
        Me.Text41.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text41.Text = "Time Zone:"
        Me.Text41.Top = 4.416667!
        Me.Text41.Width = 2.0!
        '
        'Text42
        '
        Me.Text42.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text42.Height = 0.1666667!
        Me.Text42.HyperLink = Nothing
        Me.Text42.Left = 0.08333334!
        Me.Text42.Name = "Text42"
        Me.Text42.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text42.Text = "Facility Notes:"
        Me.Text42.Top = 5.833333!
        Me.Text42.Width = 1.75!
        '
        'Text43
        '
        Me.Text43.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text43.Height = 0.1666667!
        Me.Text43.HyperLink = Nothing
        Me.Text43.Left = 0.5!
        Me.Text43.Name = "Text43"
        Me.Text43.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text43.Text = "Review Date 1:"
        Me.Text43.Top = 7.5!
        Me.Text43.Width = 1.333333!
        '
        'Text44
        '
        Me.Text44.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text44.Height = 0.1666667!
        Me.Text44.HyperLink = Nothing
        Me.Text44.Left = 0.5!
        Me.Text44.Name = "Text44"
        Me.Text44.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text44.Text = "Review Date 2:"
        Me.Text44.Top = 7.75!
        Me.Text44.Width = 1.333333!
        '
        'Text45
        '
        Me.Text45.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text45.Height = 0.1666667!
        Me.Text45.HyperLink = Nothing
        Me.Text45.Left = 0.5!
        Me.Text45.Name = "Text45"
        Me.Text45.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text45.Text = "Review Date 3:"
        Me.Text45.Top = 8.0!
        Me.Text45.Width = 1.333333!
        '
        'Text46
        '
        Me.Text46.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text46.Height = 0.1666667!
        Me.Text46.HyperLink = Nothing
        Me.Text46.Left = 0.08333334!
        Me.Text46.Name = "Text46"
        Me.Text46.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text46.Text = "Freight/Shipping Notes:"
        Me.Text46.Top = 6.25!
        Me.Text46.Width = 1.75!
        '
        'Text47
        '
        Me.Text47.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text47.Height = 0.1666667!
        Me.Text47.HyperLink = Nothing
        Me.Text47.Left = 0.08333334!
        Me.Text47.Name = "Text47"
        Me.Text47.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text47.Text = "Phone Number 1:"
        Me.Text47.Top = 1.166667!
        Me.Text47.Width = 1.75!
        '
        'Text48
        '
        Me.Text48.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text48.Height = 0.1666667!
        Me.Text48.HyperLink = Nothing
        Me.Text48.Left = 0.08333334!
        Me.Text48.Name = "Text48"
        Me.Text48.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text48.Text = "Phone Number 2:"
        Me.Text48.Top = 1.416667!
        Me.Text48.Width = 1.75!
        '
        'Text49
        '
        Me.Text49.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text49.Height = 0.1666667!
        Me.Text49.HyperLink = Nothing
        Me.Text49.Left = 0.08333334!
        Me.Text49.Name = "Text49"
        Me.Text49.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text49.Text = "Fax Number:"
        Me.Text49.Top = 1.666667!
        Me.Text49.Width = 1.75!
        '
        'Text50
        '
        Me.Text50.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text50.Height = 0.1666667!
        Me.Text50.HyperLink = Nothing
        Me.Text50.Left = 0.08333334!
        Me.Text50.Name = "Text50"
        Me.Text50.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text50.Text = "E-Mail Address:"
        Me.Text50.Top = 1.916667!
        Me.Text50.Width = 1.75!
        '
        'Text51
        '
        Me.Text51.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text51.Height = 0.1666667!
        Me.Text51.HyperLink = Nothing
        Me.Text51.Left = 0.08333334!
        Me.Text51.Name = "Text51"
        Me.Text51.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text51.Text = "Contact Name:"
        Me.Text51.Top = 0.9166667!
        Me.Text51.Width = 1.75!
        '
        'Text52
        '
        Me.Text52.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text52.Height = 0.1666667!
        Me.Text52.HyperLink = Nothing
        Me.Text52.Left = 0.08333334!
        Me.Text52.Name = "Text52"
        Me.Text52.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text52.Text = "Bill To Address:"
        Me.Text52.Top = 2.416667!
        Me.Text52.Width = 3.333333!
        '
        'Text53
        '
        Me.Text53.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text53.Height = 0.1666667!
        Me.Text53.HyperLink = Nothing
        Me.Text53.Left = 3.583333!
        Me.Text53.Name = "Text53"
        Me.Text53.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text53.Text = "Ship To Address:"
        Me.Text53.Top = 2.416667!
        Me.Text53.Width = 3.333333!
        '
        'Text54
        '
        Me.Text54.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text54.Height = 0.1666667!
        Me.Text54.HyperLink = Nothing
        Me.Text54.Left = 0.08333334!
        Me.Text54.Name = "Text54"
        Me.Text54.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text54.Text = "Purchase Order Required:"
        Me.Text54.Top = 4.166667!
        Me.Text54.Width = 2.0!
        '
        'Text55
        '
        Me.Text55.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text55.Height = 0.1666667!
        Me.Text55.HyperLink = Nothing
        Me.Text55.Left = 0.08333334!
        Me.Text55.Name = "Text55"
        Me.Text55.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text55.Text = "Tax Exempt ID:"
        Me.Text55.Top = 4.666667!
        Me.Text55.Width = 2.0!
        '
        'Text56
        '
        Me.Text56.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text56.Height = 0.1666667!
        Me.Text56.HyperLink = Nothing
        Me.Text56.Left = 0.08333334!
        Me.Text56.Name = "Text56"
        Me.Text56.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text56.Text = "Finance Charge Rate:"
        Me.Text56.Top = 4.916667!
        Me.Text56.Width = 2.0!
        '
        'Text57
        '
        Me.Text57.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Text57.Height = 0.1666667!
        Me.Text57.HyperLink = Nothing
        Me.Text57.Left = 0.08333334!
        Me.Text57.Name = "Text57"
        Me.Text57.Style = "background-color: White; color: Black; font-family: Tahoma; font-weight: bold; t" & _
            "ext-align: left"
        Me.Text57.Text = "Charge After # Days:"
        Me.Text57.Top = 5.166667!
        Me.Text57.Width = 2.0!
        '
        'ReportENL
        '
        Me.MasterReport = False
        SqlDBDataSource1.ConnectionString = "data source=dbserver.example;initial catalog=DRASARIO;integrated security=SSPI;persist securi" & _
            "ty info=False"
        SqlDBDataSource1.SQL = "SELECT * FROM ENL WHERE (ENLName = 'SAMPLEYARD') AND (StoreNumber = 1)"
        Me.DataSource = SqlDBDataSource1
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.25!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.25!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69306!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.268056!
        Me.PrintWidth = 7.5!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.Section1)
        Me.Sections.Add(Me.Section2)
        Me.Sections.Add(Me.Section3)
        Me.Sections.Add(Me.Section5)
        Me.Sections.Add(Me.Section4)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
                    "al; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Field38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Detail section holding every record field and label. It is 8.34 inches tall and kept
    ''' together. With the 0.48-inch report header that makes about 8.82 inches, which fits in the
    ''' 11.19 inches of the A4 page left after the 0.25-inch top and bottom margins. Each row the
    ''' query returns prints one such block.
    ''' </summary>
    Private WithEvents Section3 As DataDynamics.ActiveReports.Detail
    Private WithEvents Field1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Text2 As DataDynamics.ActiveReports.Label
    Private WithEvents Text3 As DataDynamics.ActiveReports.Label
    Private WithEvents Text4 As DataDynamics.ActiveReports.Label
    Private WithEvents Field5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field27 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field28 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field29 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field30 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field31 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field32 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field33 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field34 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field35 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field36 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field37 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Text39 As DataDynamics.ActiveReports.Label
    Private WithEvents Text40 As DataDynamics.ActiveReports.Label
    Private WithEvents Text41 As DataDynamics.ActiveReports.Label
    Private WithEvents Text42 As DataDynamics.ActiveReports.Label
    Private WithEvents Text43 As DataDynamics.ActiveReports.Label
    Private WithEvents Text44 As DataDynamics.ActiveReports.Label
    Private WithEvents Text45 As DataDynamics.ActiveReports.Label
    Private WithEvents Text46 As DataDynamics.ActiveReports.Label
    Private WithEvents Text47 As DataDynamics.ActiveReports.Label
    Private WithEvents Text48 As DataDynamics.ActiveReports.Label
    Private WithEvents Text49 As DataDynamics.ActiveReports.Label
    Private WithEvents Text50 As DataDynamics.ActiveReports.Label
    Private WithEvents Text51 As DataDynamics.ActiveReports.Label
    Private WithEvents Text52 As DataDynamics.ActiveReports.Label
    Private WithEvents Text53 As DataDynamics.ActiveReports.Label
    Private WithEvents Text54 As DataDynamics.ActiveReports.Label
    Private WithEvents Text55 As DataDynamics.ActiveReports.Label
    Private WithEvents Text56 As DataDynamics.ActiveReports.Label
    Private WithEvents Text57 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Report header, printed once above the detail. Its date and time boxes get their text from
    ''' DataField expressions evaluated when the report runs, not from the database.
    ''' </summary>
    Private WithEvents Section1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Field38 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field39 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Field40 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The report footer, page header and page footer all have zero height, so they sit in the
    ''' section list but take no space on the page.
    ''' </summary>
    Private WithEvents Section4 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents Section2 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Section5 As DataDynamics.ActiveReports.PageFooter
#End Region

    ''' <summary>
    ''' Runs before any data is read. It swaps the designer's fixed sample query for one built from
    ''' the values given to the constructor, so the report shows the requested record.
    ''' </summary>
    Private Sub ReportENL_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        'Dynamic datasource
        Dim ds As New DataDynamics.ActiveReports.DataSources.SqlDBDataSource
        ' Only the connection string is copied from dbCN, so dbCN must hold it before the report
        ' starts. The report opens its own connection through this data source.
        ds.ConnectionString = PartLocatorMain.dbCN.ConnectionString
        ' Single quotes in the name are doubled so it stays one SQL string literal, e.g. O'Neil
        ' becomes 'O''Neil'. The store number is an Integer, so it goes in unquoted.
        ds.SQL = "SELECT * FROM ENL WHERE (ENLName = '" & Replace(theENLName, "'", "''") & "') AND (StoreNumber = " & theStoreNumber & ")"
        ' Setting the data source here rather than in the constructor means the query uses the
        ' values the fields hold at the moment the report runs, not those they held when it was
        ' built.
        Me.DataSource = ds
    End Sub

End Class
