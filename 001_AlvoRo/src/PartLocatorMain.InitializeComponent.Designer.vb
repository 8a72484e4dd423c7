Partial Public Class PartLocatorMain
    Inherits System.Windows.Forms.Form

    
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PartLocatorMain))
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.SelectDRASARIOExchange = New System.Windows.Forms.RadioButton
		Me.SelectDRASARIOLocate = New System.Windows.Forms.RadioButton
		Me.SelectPartDetail = New System.Windows.Forms.RadioButton
		Me.SelectYardDetail = New System.Windows.Forms.RadioButton
		Me.SelectHistory = New System.Windows.Forms.RadioButton
		Me.SelectSettings = New System.Windows.Forms.RadioButton
		Me.PanelResponseSummaries = New System.Windows.Forms.Panel
		Me.DisplayInventoryNumber = New System.Windows.Forms.TextBox
		Me.DisplayICNumber = New System.Windows.Forms.TextBox
		Me.DisplayModelCode = New System.Windows.Forms.TextBox
		Me.DisplayModelYear = New System.Windows.Forms.TextBox
		Me.DisplayPartCode = New System.Windows.Forms.TextBox
		Me.ExchangeListBox = New System.Windows.Forms.ListView
		Me.ExLVResponseType = New System.Windows.Forms.ColumnHeader
		Me.ExLVENLName = New System.Windows.Forms.ColumnHeader
		Me.ExLVStoreNumber = New System.Windows.Forms.ColumnHeader
		Me.ExLVInventoryID = New System.Windows.Forms.ColumnHeader
		Me.ExLVCategory = New System.Windows.Forms.ColumnHeader
		Me.ExLVModelYear = New System.Windows.Forms.ColumnHeader
		Me.ExLVModelName = New System.Windows.Forms.ColumnHeader
		Me.ExLVMileage = New System.Windows.Forms.ColumnHeader
		Me.ExLVConditionCode = New System.Windows.Forms.ColumnHeader
		Me.ExLVConditionsAndOptions = New System.Windows.Forms.ColumnHeader
		Me.ExLVWholesalePrice = New System.Windows.Forms.ColumnHeader
		Me.ExLVRetailPrice = New System.Windows.Forms.ColumnHeader
		Me.ExLVLocateInventoryID = New System.Windows.Forms.ColumnHeader
		Me.GridContextMenu = New System.Windows.Forms.ContextMenu
		Me.showPartDetail = New System.Windows.Forms.MenuItem
		Me.showYardDetail = New System.Windows.Forms.MenuItem
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.PanelSettings = New System.Windows.Forms.Panel
		Me.ASPPW = New System.Windows.Forms.TextBox
		Me.ASPUN = New System.Windows.Forms.TextBox
		Me.VerifyConnection = New System.Windows.Forms.Button
		Me.AddEmployee = New System.Windows.Forms.Button
		Me.EmployeeListView = New System.Windows.Forms.ListView
		Me.emplvEmployeeID = New System.Windows.Forms.ColumnHeader
		Me.emplvEmployeeName = New System.Windows.Forms.ColumnHeader
		Me.EmployeeContextMenu = New System.Windows.Forms.ContextMenu
		Me.emplvcmModifyEmployeeName = New System.Windows.Forms.MenuItem
		Me.EmployeeID = New System.Windows.Forms.TextBox
		Me.Label45 = New System.Windows.Forms.Label
		Me.InitiateLocateImmideatley = New System.Windows.Forms.CheckBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.StoreNumber = New System.Windows.Forms.TextBox
		Me.DRASARIOVerificationCode = New System.Windows.Forms.TextBox
		Me.IMSType = New System.Windows.Forms.ComboBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.DRASARIOServerASPURL = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.ENLName = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.IPOfSQLServer = New System.Windows.Forms.TextBox
		Me.PanelPartDetail = New System.Windows.Forms.Panel
		Me.PartDetailBodyCode = New System.Windows.Forms.TextBox
		Me.Label42 = New System.Windows.Forms.Label
		Me.PartDetailConditionCode = New System.Windows.Forms.TextBox
		Me.Label41 = New System.Windows.Forms.Label
		Me.PartDetailDateAcquired = New System.Windows.Forms.TextBox
		Me.Label33 = New System.Windows.Forms.Label
		Me.PartDetailMileage = New System.Windows.Forms.TextBox
		Me.Label40 = New System.Windows.Forms.Label
		Me.PartDetailRetailPrice = New System.Windows.Forms.TextBox
		Me.Label38 = New System.Windows.Forms.Label
		Me.PartDetailWholesalePrice = New System.Windows.Forms.TextBox
		Me.Label39 = New System.Windows.Forms.Label
		Me.PartDetailStockNumber = New System.Windows.Forms.TextBox
		Me.Label36 = New System.Windows.Forms.Label
		Me.PartDetailCategory = New System.Windows.Forms.TextBox
		Me.Label37 = New System.Windows.Forms.Label
		Me.PartDetailInventoryID = New System.Windows.Forms.TextBox
		Me.PartDetailModelName = New System.Windows.Forms.TextBox
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.PartDetailVIN = New System.Windows.Forms.TextBox
		Me.Label31 = New System.Windows.Forms.Label
		Me.PartDetailConditionsAndOptions = New System.Windows.Forms.TextBox
		Me.Label32 = New System.Windows.Forms.Label
		Me.PartDetailModelYear = New System.Windows.Forms.TextBox
		Me.Label34 = New System.Windows.Forms.Label
		Me.PartDetailInventoryNumber = New System.Windows.Forms.TextBox
		Me.Label35 = New System.Windows.Forms.Label
		Me.PartDetailStoreNumber = New System.Windows.Forms.TextBox
		Me.PartDetailENLName = New System.Windows.Forms.TextBox
		Me.YardDetailPrintPreview = New System.Windows.Forms.Button
		Me.PanelYardDetail = New System.Windows.Forms.Panel
		Me.YardDetailPrint = New System.Windows.Forms.Button
		Me.ShowOtherDRASARIOName = New System.Windows.Forms.LinkLabel
		Me.YardDetailsContactInfo = New System.Windows.Forms.TextBox
		Me.Label27 = New System.Windows.Forms.Label
		Me.YardDetailsTaxExemptID = New System.Windows.Forms.TextBox
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.YardDetailsChargeAfterNumberDays = New System.Windows.Forms.TextBox
		Me.Label23 = New System.Windows.Forms.Label
		Me.YardDetailsFinanceChargeRate = New System.Windows.Forms.TextBox
		Me.Label22 = New System.Windows.Forms.Label
		Me.YardDetailsTimeZone = New System.Windows.Forms.TextBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.YardDetailsFreightNotes = New System.Windows.Forms.TextBox
		Me.Label18 = New System.Windows.Forms.Label
		Me.YardDetailsNotes = New System.Windows.Forms.TextBox
		Me.YardDetailsDRASARIOInstallDate = New System.Windows.Forms.TextBox
		Me.Label17 = New System.Windows.Forms.Label
		Me.YardDetailsYardName = New System.Windows.Forms.TextBox
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.YardDetailsDRASARIOReviewDates = New System.Windows.Forms.TextBox
		Me.YardDetailStoreNumber = New System.Windows.Forms.TextBox
		Me.YardDetailENLName = New System.Windows.Forms.TextBox
		Me.ShipToAddress = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.MemberDRASARIOReview = New System.Windows.Forms.CheckBox
		Me.YardDetailsIsPORequired = New System.Windows.Forms.CheckBox
		Me.MemberDRASARIOGold = New System.Windows.Forms.CheckBox
		Me.BillToAddress = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.PanelHistory = New System.Windows.Forms.Panel
		Me.HistoryPrintPreview = New System.Windows.Forms.Button
		Me.EmployeeToShow = New System.Windows.Forms.ComboBox
		Me.Label46 = New System.Windows.Forms.Label
		Me.LoadHistory = New System.Windows.Forms.Button
		Me.HistoryEndDate = New System.Windows.Forms.DateTimePicker
		Me.HistoryBeginDate = New System.Windows.Forms.DateTimePicker
		Me.HistoryListView = New System.Windows.Forms.ListView
		Me.hlvPartLookupID = New System.Windows.Forms.ColumnHeader
		Me.hlvDateTimeOfLookup = New System.Windows.Forms.ColumnHeader
		Me.hlvInventoryNumber = New System.Windows.Forms.ColumnHeader
		Me.hlvCMPartCode = New System.Windows.Forms.ColumnHeader
		Me.hlvModelYear = New System.Windows.Forms.ColumnHeader
		Me.hlvModelCode = New System.Windows.Forms.ColumnHeader
		Me.hlvEmployeeName = New System.Windows.Forms.ColumnHeader
		Me.hlvTypeOfLocate = New System.Windows.Forms.ColumnHeader
		Me.Label43 = New System.Windows.Forms.Label
		Me.Label44 = New System.Windows.Forms.Label
		Me.StatusBar = New System.Windows.Forms.Label
		Me.SplashPanel = New System.Windows.Forms.Panel
		Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
		Me.PictureBox3 = New System.Windows.Forms.PictureBox
		Me.LocateOptionsPanel = New System.Windows.Forms.Panel
		Me.LPPerformed = New System.Windows.Forms.CheckBox
		Me.DoLP = New System.Windows.Forms.Button
		Me.LGPerformed = New System.Windows.Forms.CheckBox
		Me.DoLG = New System.Windows.Forms.Button
		Me.LBPerformed = New System.Windows.Forms.CheckBox
		Me.DoLB = New System.Windows.Forms.Button
		Me.LAPerformed = New System.Windows.Forms.CheckBox
		Me.DoLA = New System.Windows.Forms.Button
		Me.TheHelpButton = New System.Windows.Forms.Label
		Me.LocateStartTime = New System.Windows.Forms.Label
		Me.LocateFinishTime = New System.Windows.Forms.Label
		Me.TimeToFinish = New System.Windows.Forms.Label
		Me.GeoPanel = New System.Windows.Forms.Panel
		Me.CancelGeoLookup = New System.Windows.Forms.Button
		Me.GeoLookupListView = New System.Windows.Forms.ListView
		Me.gllvStateAbvr = New System.Windows.Forms.ColumnHeader
		Me.gllvRegion = New System.Windows.Forms.ColumnHeader
		Me.gllvPostalCode = New System.Windows.Forms.ColumnHeader
		Me.GeoStateListBox = New System.Windows.Forms.ListView
		Me.gslvStateAbvr = New System.Windows.Forms.ColumnHeader
		Me.gslvStateName = New System.Windows.Forms.ColumnHeader
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.dbCN = New System.Data.SqlClient.SqlConnection
		Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter
		Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
		Me.SqlDataAdapter2 = New System.Data.SqlClient.SqlDataAdapter
		Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelResponseSummaries.SuspendLayout()
		Me.PanelSettings.SuspendLayout()
		Me.PanelPartDetail.SuspendLayout()
		Me.PanelYardDetail.SuspendLayout()
		Me.PanelHistory.SuspendLayout()
		Me.SplashPanel.SuspendLayout()
		CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.LocateOptionsPanel.SuspendLayout()
		Me.GeoPanel.SuspendLayout()
		Me.SuspendLayout()
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(96, 30)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox1.TabIndex = 18
		Me.PictureBox1.TabStop = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(0, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(760, 24)
		Me.Label1.TabIndex = 19
		Me.Label1.Text = "DRASARIO Parts Locator"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'SelectDRASARIOExchange
		'
		Me.SelectDRASARIOExchange.Appearance = System.Windows.Forms.Appearance.Button
		Me.SelectDRASARIOExchange.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.SelectDRASARIOExchange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SelectDRASARIOExchange.ForeColor = System.Drawing.Color.White
		Me.SelectDRASARIOExchange.Location = New System.Drawing.Point(0, 64)
		Me.SelectDRASARIOExchange.Name = "SelectDRASARIOExchange"
		Me.SelectDRASARIOExchange.Size = New System.Drawing.Size(120, 24)
		Me.SelectDRASARIOExchange.TabIndex = 21
		Me.SelectDRASARIOExchange.Text = "DRASARIO Exchange"
		Me.SelectDRASARIOExchange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SelectDRASARIOExchange.UseVisualStyleBackColor = False
		'
		'SelectDRASARIOLocate
		'
		Me.SelectDRASARIOLocate.Appearance = System.Windows.Forms.Appearance.Button
		Me.SelectDRASARIOLocate.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.SelectDRASARIOLocate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SelectDRASARIOLocate.ForeColor = System.Drawing.Color.White
		Me.SelectDRASARIOLocate.Location = New System.Drawing.Point(120, 64)
		Me.SelectDRASARIOLocate.Name = "SelectDRASARIOLocate"
		Me.SelectDRASARIOLocate.Size = New System.Drawing.Size(128, 24)
		Me.SelectDRASARIOLocate.TabIndex = 22
		Me.SelectDRASARIOLocate.Text = "DRASARIO Locate"
		Me.SelectDRASARIOLocate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SelectDRASARIOLocate.UseVisualStyleBackColor = False
		'
		'SelectPartDetail
		'
		Me.SelectPartDetail.Appearance = System.Windows.Forms.Appearance.Button
		Me.SelectPartDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.SelectPartDetail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SelectPartDetail.ForeColor = System.Drawing.Color.White
		Me.SelectPartDetail.Location = New System.Drawing.Point(248, 64)
		Me.SelectPartDetail.Name = "SelectPartDetail"
		Me.SelectPartDetail.Size = New System.Drawing.Size(128, 24)
		Me.SelectPartDetail.TabIndex = 23
		Me.SelectPartDetail.Text = "Part Detail"
		Me.SelectPartDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SelectPartDetail.UseVisualStyleBackColor = False
		'
		'SelectYardDetail
		'
		Me.SelectYardDetail.Appearance = System.Windows.Forms.Appearance.Button
		Me.SelectYardDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.SelectYardDetail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SelectYardDetail.ForeColor = System.Drawing.Color.White
		Me.SelectYardDetail.Location = New System.Drawing.Point(376, 64)
		Me.SelectYardDetail.Name = "SelectYardDetail"
		Me.SelectYardDetail.Size = New System.Drawing.Size(128, 24)
		Me.SelectYardDetail.TabIndex = 24
		Me.SelectYardDetail.Text = "Yard Detail"
		Me.SelectYardDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SelectYardDetail.UseVisualStyleBackColor = False
		'
		'SelectHistory
		'
		Me.SelectHistory.Appearance = System.Windows.Forms.Appearance.Button
		Me.SelectHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.SelectHistory.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SelectHistory.ForeColor = System.Drawing.Color.White
		Me.SelectHistory.Location = New System.Drawing.Point(504, 64)
		Me.SelectHistory.Name = "SelectHistory"
		Me.SelectHistory.Size = New System.Drawing.Size(128, 24)
		Me.SelectHistory.TabIndex = 25
		Me.SelectHistory.Text = "History"
		Me.SelectHistory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SelectHistory.UseVisualStyleBackColor = False
		'
		'SelectSettings
		'
		Me.SelectSettings.Appearance = System.Windows.Forms.Appearance.Button
		Me.SelectSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.SelectSettings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SelectSettings.ForeColor = System.Drawing.Color.White
		Me.SelectSettings.Location = New System.Drawing.Point(632, 64)
		Me.SelectSettings.Name = "SelectSettings"
		Me.SelectSettings.Size = New System.Drawing.Size(128, 24)
		Me.SelectSettings.TabIndex = 26
		Me.SelectSettings.Text = "Settings"
		Me.SelectSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SelectSettings.UseVisualStyleBackColor = False
		'
		'PanelResponseSummaries
		'
		Me.PanelResponseSummaries.Controls.Add(Me.DisplayInventoryNumber)
		Me.PanelResponseSummaries.Controls.Add(Me.DisplayICNumber)
		Me.PanelResponseSummaries.Controls.Add(Me.DisplayModelCode)
		Me.PanelResponseSummaries.Controls.Add(Me.DisplayModelYear)
		Me.PanelResponseSummaries.Controls.Add(Me.DisplayPartCode)
		Me.PanelResponseSummaries.Controls.Add(Me.ExchangeListBox)
		Me.PanelResponseSummaries.Controls.Add(Me.Label7)
		Me.PanelResponseSummaries.Controls.Add(Me.Label6)
		Me.PanelResponseSummaries.Controls.Add(Me.Label5)
		Me.PanelResponseSummaries.Controls.Add(Me.Label4)
		Me.PanelResponseSummaries.Controls.Add(Me.Label3)
		Me.PanelResponseSummaries.Location = New System.Drawing.Point(0, 96)
		Me.PanelResponseSummaries.Name = "PanelResponseSummaries"
		Me.PanelResponseSummaries.Size = New System.Drawing.Size(760, 360)
		Me.PanelResponseSummaries.TabIndex = 56
		Me.PanelResponseSummaries.Visible = False
		'
		'DisplayInventoryNumber
		'
		Me.DisplayInventoryNumber.BackColor = System.Drawing.Color.White
		Me.DisplayInventoryNumber.Location = New System.Drawing.Point(544, 8)
		Me.DisplayInventoryNumber.Name = "DisplayInventoryNumber"
		Me.DisplayInventoryNumber.ReadOnly = True
		Me.DisplayInventoryNumber.Size = New System.Drawing.Size(104, 23)
		Me.DisplayInventoryNumber.TabIndex = 32
		Me.DisplayInventoryNumber.TabStop = False
		Me.DisplayInventoryNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'DisplayICNumber
		'
		Me.DisplayICNumber.BackColor = System.Drawing.Color.White
		Me.DisplayICNumber.Location = New System.Drawing.Point(376, 8)
		Me.DisplayICNumber.Name = "DisplayICNumber"
		Me.DisplayICNumber.ReadOnly = True
		Me.DisplayICNumber.Size = New System.Drawing.Size(64, 23)
		Me.DisplayICNumber.TabIndex = 31
		Me.DisplayICNumber.TabStop = False
		Me.DisplayICNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'DisplayModelCode
		'
		Me.DisplayModelCode.BackColor = System.Drawing.Color.White
		Me.DisplayModelCode.Location = New System.Drawing.Point(256, 8)
		Me.DisplayModelCode.Name = "DisplayModelCode"
		Me.DisplayModelCode.ReadOnly = True
		Me.DisplayModelCode.Size = New System.Drawing.Size(72, 23)
		Me.DisplayModelCode.TabIndex = 30
		Me.DisplayModelCode.TabStop = False
		Me.DisplayModelCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'DisplayModelYear
		'
		Me.DisplayModelYear.BackColor = System.Drawing.Color.White
		Me.DisplayModelYear.Location = New System.Drawing.Point(152, 8)
		Me.DisplayModelYear.Name = "DisplayModelYear"
		Me.DisplayModelYear.ReadOnly = True
		Me.DisplayModelYear.Size = New System.Drawing.Size(48, 23)
		Me.DisplayModelYear.TabIndex = 29
		Me.DisplayModelYear.TabStop = False
		Me.DisplayModelYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'DisplayPartCode
		'
		Me.DisplayPartCode.BackColor = System.Drawing.Color.White
		Me.DisplayPartCode.Location = New System.Drawing.Point(48, 8)
		Me.DisplayPartCode.Name = "DisplayPartCode"
		Me.DisplayPartCode.ReadOnly = True
		Me.DisplayPartCode.Size = New System.Drawing.Size(56, 23)
		Me.DisplayPartCode.TabIndex = 28
		Me.DisplayPartCode.TabStop = False
		Me.DisplayPartCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'ExchangeListBox
		'
		Me.ExchangeListBox.AllowColumnReorder = True
		Me.ExchangeListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ExchangeListBox.BackColor = System.Drawing.Color.White
		Me.ExchangeListBox.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ExLVResponseType, Me.ExLVENLName, Me.ExLVStoreNumber, Me.ExLVInventoryID, Me.ExLVCategory, Me.ExLVModelYear, Me.ExLVModelName, Me.ExLVMileage, Me.ExLVConditionCode, Me.ExLVConditionsAndOptions, Me.ExLVWholesalePrice, Me.ExLVRetailPrice, Me.ExLVLocateInventoryID})
		Me.ExchangeListBox.ContextMenu = Me.GridContextMenu
		Me.ExchangeListBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExchangeListBox.FullRowSelect = True
		Me.ExchangeListBox.GridLines = True
		Me.ExchangeListBox.Location = New System.Drawing.Point(8, 40)
		Me.ExchangeListBox.MultiSelect = False
		Me.ExchangeListBox.Name = "ExchangeListBox"
		Me.ExchangeListBox.Size = New System.Drawing.Size(744, 312)
		Me.ExchangeListBox.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.ExchangeListBox.TabIndex = 38
		Me.ToolTip1.SetToolTip(Me.ExchangeListBox, "Right Click For an Action Menu")
		Me.ExchangeListBox.UseCompatibleStateImageBehavior = False
		Me.ExchangeListBox.View = System.Windows.Forms.View.Details
		'
		'ExLVResponseType
		'
		Me.ExLVResponseType.Text = "T"
		Me.ExLVResponseType.Width = 25
		'
		'ExLVENLName
		'
		Me.ExLVENLName.Text = "DRASARIO Name"
		Me.ExLVENLName.Width = 85
		'
		'ExLVStoreNumber
		'
		Me.ExLVStoreNumber.Text = "S"
		Me.ExLVStoreNumber.Width = 25
		'
		'ExLVInventoryID
		'
		Me.ExLVInventoryID.Width = 0
		'
		'ExLVCategory
		'
		Me.ExLVCategory.Text = "C"
		Me.ExLVCategory.Width = 25
		'
		'ExLVModelYear
		'
		Me.ExLVModelYear.Text = "Year"
		Me.ExLVModelYear.Width = 45
		'
		'ExLVModelName
		'
		Me.ExLVModelName.Text = "Model"
		Me.ExLVModelName.Width = 85
		'
		'ExLVMileage
		'
		Me.ExLVMileage.Text = "#K"
		Me.ExLVMileage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ExLVMileage.Width = 35
		'
		'ExLVConditionCode
		'
		Me.ExLVConditionCode.Text = "CC"
		Me.ExLVConditionCode.Width = 35
		'
		'ExLVConditionsAndOptions
		'
		Me.ExLVConditionsAndOptions.Text = "Condition and Options"
		Me.ExLVConditionsAndOptions.Width = 210
		'
		'ExLVWholesalePrice
		'
		Me.ExLVWholesalePrice.Text = "Wholesale"
		Me.ExLVWholesalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ExLVWholesalePrice.Width = 75
		'
		'ExLVRetailPrice
		'
		Me.ExLVRetailPrice.Text = "Retail"
		Me.ExLVRetailPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ExLVRetailPrice.Width = 75
		'
		'ExLVLocateInventoryID
		'
		Me.ExLVLocateInventoryID.Width = 0
		'
		'GridContextMenu
		'
		Me.GridContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.showPartDetail, Me.showYardDetail})
		'
		'showPartDetail
		'
		Me.showPartDetail.Index = 0
		Me.showPartDetail.Text = "Show Part Detail"
		'
		'showYardDetail
		'
		Me.showYardDetail.Index = 1
		Me.showYardDetail.Text = "Show Yard Detail"
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(8, 8)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(40, 24)
		Me.Label7.TabIndex = 37
		Me.Label7.Text = "Part:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(112, 8)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(48, 24)
		Me.Label6.TabIndex = 36
		Me.Label6.Text = "Year:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(208, 8)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(56, 24)
		Me.Label5.TabIndex = 35
		Me.Label5.Text = "Model:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(336, 8)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(40, 24)
		Me.Label4.TabIndex = 34
		Me.Label4.Text = "IC #:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(456, 8)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(96, 24)
		Me.Label3.TabIndex = 33
		Me.Label3.Text = "Inventory #:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PanelSettings
		'
		Me.PanelSettings.Controls.Add(Me.ASPPW)
		Me.PanelSettings.Controls.Add(Me.ASPUN)
		Me.PanelSettings.Controls.Add(Me.VerifyConnection)
		Me.PanelSettings.Controls.Add(Me.AddEmployee)
		Me.PanelSettings.Controls.Add(Me.EmployeeListView)
		Me.PanelSettings.Controls.Add(Me.EmployeeID)
		Me.PanelSettings.Controls.Add(Me.Label45)
		Me.PanelSettings.Controls.Add(Me.InitiateLocateImmideatley)
		Me.PanelSettings.Controls.Add(Me.Label10)
		Me.PanelSettings.Controls.Add(Me.StoreNumber)
		Me.PanelSettings.Controls.Add(Me.DRASARIOVerificationCode)
		Me.PanelSettings.Controls.Add(Me.IMSType)
		Me.PanelSettings.Controls.Add(Me.Label8)
		Me.PanelSettings.Controls.Add(Me.Label21)
		Me.PanelSettings.Controls.Add(Me.DRASARIOServerASPURL)
		Me.PanelSettings.Controls.Add(Me.Label12)
		Me.PanelSettings.Controls.Add(Me.ENLName)
		Me.PanelSettings.Controls.Add(Me.Label2)
		Me.PanelSettings.Controls.Add(Me.IPOfSQLServer)
		Me.PanelSettings.Location = New System.Drawing.Point(0, 504)
		Me.PanelSettings.Name = "PanelSettings"
		Me.PanelSettings.Size = New System.Drawing.Size(760, 360)
		Me.PanelSettings.TabIndex = 59
		Me.PanelSettings.Visible = False
		'
		'ASPPW
		'
		Me.ASPPW.Enabled = False
		Me.ASPPW.Location = New System.Drawing.Point(448, 169)
		Me.ASPPW.Name = "ASPPW"
		Me.ASPPW.Size = New System.Drawing.Size(72, 23)
		Me.ASPPW.TabIndex = 111
		Me.ASPPW.Visible = False
		'
		'ASPUN
		'
		Me.ASPUN.Enabled = False
		Me.ASPUN.Location = New System.Drawing.Point(448, 137)
		Me.ASPUN.Name = "ASPUN"
		Me.ASPUN.Size = New System.Drawing.Size(72, 23)
		Me.ASPUN.TabIndex = 110
		Me.ASPUN.Visible = False
		'
		'VerifyConnection
		'
		Me.VerifyConnection.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.VerifyConnection.Location = New System.Drawing.Point(248, 64)
		Me.VerifyConnection.Name = "VerifyConnection"
		Me.VerifyConnection.Size = New System.Drawing.Size(184, 24)
		Me.VerifyConnection.TabIndex = 401
		Me.VerifyConnection.Text = "Verify Connection"
		'
		'AddEmployee
		'
		Me.AddEmployee.Enabled = False
		Me.AddEmployee.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.AddEmployee.Location = New System.Drawing.Point(592, 320)
		Me.AddEmployee.Name = "AddEmployee"
		Me.AddEmployee.Size = New System.Drawing.Size(152, 23)
		Me.AddEmployee.TabIndex = 406
		Me.AddEmployee.Text = "Add Employee"
		'
		'EmployeeListView
		'
		Me.EmployeeListView.AllowColumnReorder = True
		Me.EmployeeListView.BackColor = System.Drawing.Color.White
		Me.EmployeeListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.emplvEmployeeID, Me.emplvEmployeeName})
		Me.EmployeeListView.ContextMenu = Me.EmployeeContextMenu
		Me.EmployeeListView.Enabled = False
		Me.EmployeeListView.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EmployeeListView.FullRowSelect = True
		Me.EmployeeListView.GridLines = True
		Me.EmployeeListView.Location = New System.Drawing.Point(552, 16)
		Me.EmployeeListView.MultiSelect = False
		Me.EmployeeListView.Name = "EmployeeListView"
		Me.EmployeeListView.Size = New System.Drawing.Size(192, 296)
		Me.EmployeeListView.TabIndex = 104
		Me.ToolTip1.SetToolTip(Me.EmployeeListView, "Right Click To Modify An Employee")
		Me.EmployeeListView.UseCompatibleStateImageBehavior = False
		Me.EmployeeListView.View = System.Windows.Forms.View.Details
		'
		'emplvEmployeeID
		'
		Me.emplvEmployeeID.Text = "ID"
		Me.emplvEmployeeID.Width = 40
		'
		'emplvEmployeeName
		'
		Me.emplvEmployeeName.Text = "Employee Name"
		Me.emplvEmployeeName.Width = 120
		'
		'EmployeeContextMenu
		'
		Me.EmployeeContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.emplvcmModifyEmployeeName})
		'
		'emplvcmModifyEmployeeName
		'
		Me.emplvcmModifyEmployeeName.Index = 0
		Me.emplvcmModifyEmployeeName.Text = "Modify Employees Name"
		'
		'EmployeeID
		'
		Me.EmployeeID.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "EmployeeID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
		Me.EmployeeID.Enabled = False
		Me.EmployeeID.Location = New System.Drawing.Point(248, 248)
		Me.EmployeeID.MaxLength = 4
		Me.EmployeeID.Name = "EmployeeID"
		Me.EmployeeID.Size = New System.Drawing.Size(184, 23)
		Me.EmployeeID.TabIndex = 403
		Me.EmployeeID.Text = My.MySettings.Default.EmployeeID
		'
		'Label45
		'
		Me.Label45.Location = New System.Drawing.Point(32, 248)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(216, 23)
		Me.Label45.TabIndex = 102
		Me.Label45.Tag = ""
		Me.Label45.Text = "Employee ID Number:"
		Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'InitiateLocateImmideatley
		'
		Me.InitiateLocateImmideatley.Checked = My.MySettings.Default.DoLocateImmideatly
		Me.InitiateLocateImmideatley.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DoLocateImmideatly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
		Me.InitiateLocateImmideatley.Enabled = False
		Me.InitiateLocateImmideatley.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.InitiateLocateImmideatley.Location = New System.Drawing.Point(32, 298)
		Me.InitiateLocateImmideatley.Name = "InitiateLocateImmideatley"
		Me.InitiateLocateImmideatley.Size = New System.Drawing.Size(400, 24)
		Me.InitiateLocateImmideatley.TabIndex = 405
		Me.InitiateLocateImmideatley.Text = "Initiate Locate Immediately Upon Lookup In Exchange?"
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(32, 216)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(216, 23)
		Me.Label10.TabIndex = 98
		Me.Label10.Tag = ""
		Me.Label10.Text = "Store Number:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'StoreNumber
		'
		Me.StoreNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "StoreNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
		Me.StoreNumber.Enabled = False
		Me.StoreNumber.Location = New System.Drawing.Point(248, 216)
		Me.StoreNumber.MaxLength = 9
		Me.StoreNumber.Name = "StoreNumber"
		Me.StoreNumber.Size = New System.Drawing.Size(184, 23)
		Me.StoreNumber.TabIndex = 402
		Me.StoreNumber.Text = My.MySettings.Default.StoreNumber
		'
		'DRASARIOVerificationCode
		'
		Me.DRASARIOVerificationCode.Enabled = False
		Me.DRASARIOVerificationCode.Location = New System.Drawing.Point(448, 104)
		Me.DRASARIOVerificationCode.MaxLength = 9
		Me.DRASARIOVerificationCode.Name = "DRASARIOVerificationCode"
		Me.DRASARIOVerificationCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.DRASARIOVerificationCode.Size = New System.Drawing.Size(72, 23)
		Me.DRASARIOVerificationCode.TabIndex = 95
		Me.DRASARIOVerificationCode.Visible = False
		'
		'IMSType
		'
		Me.IMSType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.IMSType.Enabled = False
		Me.IMSType.Items.AddRange(New Object() {"Checkmate 2000", "Checkmate Classic 2000", "Checkmate 3000", "Checkmate Classic 3000"})
		Me.IMSType.Location = New System.Drawing.Point(248, 168)
		Me.IMSType.Name = "IMSType"
		Me.IMSType.Size = New System.Drawing.Size(184, 24)
		Me.IMSType.TabIndex = 94
		Me.ToolTip1.SetToolTip(Me.IMSType, "This Setting Can Only Be Changed From The Extraction Utility Only.")
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(32, 168)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(216, 23)
		Me.Label8.TabIndex = 93
		Me.Label8.Tag = ""
		Me.Label8.Text = "System Type:"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label21
		'
		Me.Label21.Location = New System.Drawing.Point(32, 136)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(216, 23)
		Me.Label21.TabIndex = 71
		Me.Label21.Tag = ""
		Me.Label21.Text = "URL Of DRASARIO ASP Server:"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'DRASARIOServerASPURL
		'
		Me.DRASARIOServerASPURL.Location = New System.Drawing.Point(248, 136)
		Me.DRASARIOServerASPURL.Name = "DRASARIOServerASPURL"
		Me.DRASARIOServerASPURL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.DRASARIOServerASPURL.Size = New System.Drawing.Size(184, 23)
		Me.DRASARIOServerASPURL.TabIndex = 70
		Me.ToolTip1.SetToolTip(Me.DRASARIOServerASPURL, "This Setting Can Only Be Changed From The Extraction Utility Only.")
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(32, 104)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(216, 23)
		Me.Label12.TabIndex = 69
		Me.Label12.Tag = ""
		Me.Label12.Text = "Local DRASARIO Name:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ENLName
		'
		Me.ENLName.Enabled = False
		Me.ENLName.Location = New System.Drawing.Point(248, 104)
		Me.ENLName.MaxLength = 9
		Me.ENLName.Name = "ENLName"
		Me.ENLName.Size = New System.Drawing.Size(184, 23)
		Me.ENLName.TabIndex = 68
		Me.ToolTip1.SetToolTip(Me.ENLName, "This Setting Can Only Be Changed From The Extraction Utility Only.")
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(32, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(216, 23)
		Me.Label2.TabIndex = 55
		Me.Label2.Tag = ""
		Me.Label2.Text = "IP or WINS of MSDE/SQL Server:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'IPOfSQLServer
		'
		Me.IPOfSQLServer.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SQLDBURL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
		Me.IPOfSQLServer.Location = New System.Drawing.Point(248, 32)
		Me.IPOfSQLServer.Name = "IPOfSQLServer"
		Me.IPOfSQLServer.Size = New System.Drawing.Size(184, 23)
		Me.IPOfSQLServer.TabIndex = 400
		Me.IPOfSQLServer.Text = My.MySettings.Default.SQLDBURL
		'
		'PanelPartDetail
		'
		Me.PanelPartDetail.Controls.Add(Me.PartDetailBodyCode)
		Me.PanelPartDetail.Controls.Add(Me.Label42)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailConditionCode)
		Me.PanelPartDetail.Controls.Add(Me.Label41)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailDateAcquired)
		Me.PanelPartDetail.Controls.Add(Me.Label33)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailMileage)
		Me.PanelPartDetail.Controls.Add(Me.Label40)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailRetailPrice)
		Me.PanelPartDetail.Controls.Add(Me.Label38)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailWholesalePrice)
		Me.PanelPartDetail.Controls.Add(Me.Label39)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailStockNumber)
		Me.PanelPartDetail.Controls.Add(Me.Label36)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailCategory)
		Me.PanelPartDetail.Controls.Add(Me.Label37)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailInventoryID)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailModelName)
		Me.PanelPartDetail.Controls.Add(Me.Label28)
		Me.PanelPartDetail.Controls.Add(Me.Label30)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailVIN)
		Me.PanelPartDetail.Controls.Add(Me.Label31)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailConditionsAndOptions)
		Me.PanelPartDetail.Controls.Add(Me.Label32)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailModelYear)
		Me.PanelPartDetail.Controls.Add(Me.Label34)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailInventoryNumber)
		Me.PanelPartDetail.Controls.Add(Me.Label35)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailStoreNumber)
		Me.PanelPartDetail.Controls.Add(Me.PartDetailENLName)
		Me.PanelPartDetail.Location = New System.Drawing.Point(776, 8)
		Me.PanelPartDetail.Name = "PanelPartDetail"
		Me.PanelPartDetail.Size = New System.Drawing.Size(760, 360)
		Me.PanelPartDetail.TabIndex = 60
		Me.PanelPartDetail.Visible = False
		'
		'PartDetailBodyCode
		'
		Me.PartDetailBodyCode.BackColor = System.Drawing.Color.White
		Me.PartDetailBodyCode.Location = New System.Drawing.Point(152, 320)
		Me.PartDetailBodyCode.Name = "PartDetailBodyCode"
		Me.PartDetailBodyCode.ReadOnly = True
		Me.PartDetailBodyCode.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailBodyCode.TabIndex = 61
		'
		'Label42
		'
		Me.Label42.Location = New System.Drawing.Point(16, 320)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(136, 23)
		Me.Label42.TabIndex = 60
		Me.Label42.Text = "Body Code:"
		Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailConditionCode
		'
		Me.PartDetailConditionCode.BackColor = System.Drawing.Color.White
		Me.PartDetailConditionCode.Location = New System.Drawing.Point(152, 288)
		Me.PartDetailConditionCode.Name = "PartDetailConditionCode"
		Me.PartDetailConditionCode.ReadOnly = True
		Me.PartDetailConditionCode.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailConditionCode.TabIndex = 59
		'
		'Label41
		'
		Me.Label41.Location = New System.Drawing.Point(16, 288)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(136, 23)
		Me.Label41.TabIndex = 58
		Me.Label41.Text = "Condition Code:"
		Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailDateAcquired
		'
		Me.PartDetailDateAcquired.BackColor = System.Drawing.Color.White
		Me.PartDetailDateAcquired.Location = New System.Drawing.Point(504, 160)
		Me.PartDetailDateAcquired.Name = "PartDetailDateAcquired"
		Me.PartDetailDateAcquired.ReadOnly = True
		Me.PartDetailDateAcquired.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailDateAcquired.TabIndex = 57
		'
		'Label33
		'
		Me.Label33.Location = New System.Drawing.Point(368, 160)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(136, 23)
		Me.Label33.TabIndex = 56
		Me.Label33.Text = "Date Acquired:"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailMileage
		'
		Me.PartDetailMileage.BackColor = System.Drawing.Color.White
		Me.PartDetailMileage.Location = New System.Drawing.Point(152, 256)
		Me.PartDetailMileage.Name = "PartDetailMileage"
		Me.PartDetailMileage.ReadOnly = True
		Me.PartDetailMileage.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailMileage.TabIndex = 55
		'
		'Label40
		'
		Me.Label40.Location = New System.Drawing.Point(16, 256)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(136, 23)
		Me.Label40.TabIndex = 54
		Me.Label40.Text = "Mileage:"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailRetailPrice
		'
		Me.PartDetailRetailPrice.BackColor = System.Drawing.Color.White
		Me.PartDetailRetailPrice.Location = New System.Drawing.Point(504, 96)
		Me.PartDetailRetailPrice.Name = "PartDetailRetailPrice"
		Me.PartDetailRetailPrice.ReadOnly = True
		Me.PartDetailRetailPrice.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailRetailPrice.TabIndex = 53
		'
		'Label38
		'
		Me.Label38.Location = New System.Drawing.Point(368, 96)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(136, 23)
		Me.Label38.TabIndex = 52
		Me.Label38.Text = "Retail Price:"
		Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailWholesalePrice
		'
		Me.PartDetailWholesalePrice.BackColor = System.Drawing.Color.White
		Me.PartDetailWholesalePrice.Location = New System.Drawing.Point(504, 64)
		Me.PartDetailWholesalePrice.Name = "PartDetailWholesalePrice"
		Me.PartDetailWholesalePrice.ReadOnly = True
		Me.PartDetailWholesalePrice.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailWholesalePrice.TabIndex = 51
		'
		'Label39
		'
		Me.Label39.Location = New System.Drawing.Point(368, 64)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(136, 23)
		Me.Label39.TabIndex = 50
		Me.Label39.Text = "Wholesale Price:"
		Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailStockNumber
		'
		Me.PartDetailStockNumber.BackColor = System.Drawing.Color.White
		Me.PartDetailStockNumber.Location = New System.Drawing.Point(504, 192)
		Me.PartDetailStockNumber.Name = "PartDetailStockNumber"
		Me.PartDetailStockNumber.ReadOnly = True
		Me.PartDetailStockNumber.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailStockNumber.TabIndex = 49
		'
		'Label36
		'
		Me.Label36.Location = New System.Drawing.Point(368, 192)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(136, 23)
		Me.Label36.TabIndex = 48
		Me.Label36.Text = "Stock Number:"
		Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailCategory
		'
		Me.PartDetailCategory.BackColor = System.Drawing.Color.White
		Me.PartDetailCategory.Location = New System.Drawing.Point(152, 96)
		Me.PartDetailCategory.Name = "PartDetailCategory"
		Me.PartDetailCategory.ReadOnly = True
		Me.PartDetailCategory.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailCategory.TabIndex = 47
		'
		'Label37
		'
		Me.Label37.Location = New System.Drawing.Point(16, 96)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(136, 23)
		Me.Label37.TabIndex = 46
		Me.Label37.Text = "Category:"
		Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailInventoryID
		'
		Me.PartDetailInventoryID.BackColor = System.Drawing.Color.White
		Me.PartDetailInventoryID.Location = New System.Drawing.Point(720, 8)
		Me.PartDetailInventoryID.Name = "PartDetailInventoryID"
		Me.PartDetailInventoryID.ReadOnly = True
		Me.PartDetailInventoryID.Size = New System.Drawing.Size(32, 23)
		Me.PartDetailInventoryID.TabIndex = 45
		Me.PartDetailInventoryID.Text = "1"
		Me.PartDetailInventoryID.Visible = False
		'
		'PartDetailModelName
		'
		Me.PartDetailModelName.BackColor = System.Drawing.Color.White
		Me.PartDetailModelName.Location = New System.Drawing.Point(152, 160)
		Me.PartDetailModelName.Name = "PartDetailModelName"
		Me.PartDetailModelName.ReadOnly = True
		Me.PartDetailModelName.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailModelName.TabIndex = 44
		'
		'Label28
		'
		Me.Label28.Location = New System.Drawing.Point(16, 160)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(136, 23)
		Me.Label28.TabIndex = 43
		Me.Label28.Text = "Model Name:"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label30
		'
		Me.Label30.Location = New System.Drawing.Point(16, 16)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(136, 23)
		Me.Label30.TabIndex = 41
		Me.Label30.Text = "DRASARIO Name && Store:"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailVIN
		'
		Me.PartDetailVIN.BackColor = System.Drawing.Color.White
		Me.PartDetailVIN.Location = New System.Drawing.Point(152, 192)
		Me.PartDetailVIN.Name = "PartDetailVIN"
		Me.PartDetailVIN.ReadOnly = True
		Me.PartDetailVIN.Size = New System.Drawing.Size(168, 23)
		Me.PartDetailVIN.TabIndex = 40
		'
		'Label31
		'
		Me.Label31.Location = New System.Drawing.Point(16, 192)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(136, 23)
		Me.Label31.TabIndex = 39
		Me.Label31.Text = "VIN:"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailConditionsAndOptions
		'
		Me.PartDetailConditionsAndOptions.BackColor = System.Drawing.Color.White
		Me.PartDetailConditionsAndOptions.Location = New System.Drawing.Point(152, 224)
		Me.PartDetailConditionsAndOptions.Name = "PartDetailConditionsAndOptions"
		Me.PartDetailConditionsAndOptions.ReadOnly = True
		Me.PartDetailConditionsAndOptions.Size = New System.Drawing.Size(352, 23)
		Me.PartDetailConditionsAndOptions.TabIndex = 38
		'
		'Label32
		'
		Me.Label32.Location = New System.Drawing.Point(16, 224)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(136, 23)
		Me.Label32.TabIndex = 37
		Me.Label32.Text = "Conditions && Options:"
		Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailModelYear
		'
		Me.PartDetailModelYear.BackColor = System.Drawing.Color.White
		Me.PartDetailModelYear.Location = New System.Drawing.Point(152, 128)
		Me.PartDetailModelYear.Name = "PartDetailModelYear"
		Me.PartDetailModelYear.ReadOnly = True
		Me.PartDetailModelYear.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailModelYear.TabIndex = 34
		'
		'Label34
		'
		Me.Label34.Location = New System.Drawing.Point(16, 128)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(136, 23)
		Me.Label34.TabIndex = 33
		Me.Label34.Text = "Model Year:"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailInventoryNumber
		'
		Me.PartDetailInventoryNumber.BackColor = System.Drawing.Color.White
		Me.PartDetailInventoryNumber.Location = New System.Drawing.Point(152, 64)
		Me.PartDetailInventoryNumber.Name = "PartDetailInventoryNumber"
		Me.PartDetailInventoryNumber.ReadOnly = True
		Me.PartDetailInventoryNumber.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailInventoryNumber.TabIndex = 32
		'
		'Label35
		'
		Me.Label35.Location = New System.Drawing.Point(16, 64)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(136, 23)
		Me.Label35.TabIndex = 31
		Me.Label35.Text = "Inventory Number:"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PartDetailStoreNumber
		'
		Me.PartDetailStoreNumber.BackColor = System.Drawing.Color.White
		Me.PartDetailStoreNumber.Location = New System.Drawing.Point(288, 16)
		Me.PartDetailStoreNumber.Name = "PartDetailStoreNumber"
		Me.PartDetailStoreNumber.ReadOnly = True
		Me.PartDetailStoreNumber.Size = New System.Drawing.Size(32, 23)
		Me.PartDetailStoreNumber.TabIndex = 30
		'
		'PartDetailENLName
		'
		Me.PartDetailENLName.BackColor = System.Drawing.Color.White
		Me.PartDetailENLName.Location = New System.Drawing.Point(152, 16)
		Me.PartDetailENLName.Name = "PartDetailENLName"
		Me.PartDetailENLName.ReadOnly = True
		Me.PartDetailENLName.Size = New System.Drawing.Size(120, 23)
		Me.PartDetailENLName.TabIndex = 29
		'
		'YardDetailPrintPreview
		'
		Me.YardDetailPrintPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.YardDetailPrintPreview.Location = New System.Drawing.Point(680, 200)
		Me.YardDetailPrintPreview.Name = "YardDetailPrintPreview"
		Me.YardDetailPrintPreview.Size = New System.Drawing.Size(72, 40)
		Me.YardDetailPrintPreview.TabIndex = 62
		Me.YardDetailPrintPreview.Text = "Print Preview"
		Me.YardDetailPrintPreview.Visible = False
		'
		'PanelYardDetail
		'
		Me.PanelYardDetail.Controls.Add(Me.YardDetailPrint)
		Me.PanelYardDetail.Controls.Add(Me.ShowOtherDRASARIOName)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsContactInfo)
		Me.PanelYardDetail.Controls.Add(Me.Label27)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsTaxExemptID)
		Me.PanelYardDetail.Controls.Add(Me.Label26)
		Me.PanelYardDetail.Controls.Add(Me.Label25)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsChargeAfterNumberDays)
		Me.PanelYardDetail.Controls.Add(Me.Label23)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsFinanceChargeRate)
		Me.PanelYardDetail.Controls.Add(Me.Label22)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsTimeZone)
		Me.PanelYardDetail.Controls.Add(Me.Label20)
		Me.PanelYardDetail.Controls.Add(Me.Label19)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsFreightNotes)
		Me.PanelYardDetail.Controls.Add(Me.Label18)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsNotes)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsDRASARIOInstallDate)
		Me.PanelYardDetail.Controls.Add(Me.Label17)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsYardName)
		Me.PanelYardDetail.Controls.Add(Me.Label16)
		Me.PanelYardDetail.Controls.Add(Me.Label15)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsDRASARIOReviewDates)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailStoreNumber)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailENLName)
		Me.PanelYardDetail.Controls.Add(Me.ShipToAddress)
		Me.PanelYardDetail.Controls.Add(Me.Label14)
		Me.PanelYardDetail.Controls.Add(Me.MemberDRASARIOReview)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailsIsPORequired)
		Me.PanelYardDetail.Controls.Add(Me.MemberDRASARIOGold)
		Me.PanelYardDetail.Controls.Add(Me.BillToAddress)
		Me.PanelYardDetail.Controls.Add(Me.Label13)
		Me.PanelYardDetail.Controls.Add(Me.YardDetailPrintPreview)
		Me.PanelYardDetail.Location = New System.Drawing.Point(776, 376)
		Me.PanelYardDetail.Name = "PanelYardDetail"
		Me.PanelYardDetail.Size = New System.Drawing.Size(760, 360)
		Me.PanelYardDetail.TabIndex = 61
		Me.PanelYardDetail.Visible = False
		'
		'YardDetailPrint
		'
		Me.YardDetailPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.YardDetailPrint.Location = New System.Drawing.Point(680, 248)
		Me.YardDetailPrint.Name = "YardDetailPrint"
		Me.YardDetailPrint.Size = New System.Drawing.Size(72, 40)
		Me.YardDetailPrint.TabIndex = 63
		Me.YardDetailPrint.Text = "Print"
		Me.YardDetailPrint.Visible = False
		'
		'ShowOtherDRASARIOName
		'
		Me.ShowOtherDRASARIOName.Location = New System.Drawing.Point(16, 40)
		Me.ShowOtherDRASARIOName.Name = "ShowOtherDRASARIOName"
		Me.ShowOtherDRASARIOName.Size = New System.Drawing.Size(136, 23)
		Me.ShowOtherDRASARIOName.TabIndex = 31
		Me.ShowOtherDRASARIOName.TabStop = True
		Me.ShowOtherDRASARIOName.Text = "DRASARIO Name:"
		Me.ShowOtherDRASARIOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ToolTip1.SetToolTip(Me.ShowOtherDRASARIOName, "Click to Select Another DRASARIO Member to Display")
		'
		'YardDetailsContactInfo
		'
		Me.YardDetailsContactInfo.BackColor = System.Drawing.Color.White
		Me.YardDetailsContactInfo.Location = New System.Drawing.Point(448, 200)
		Me.YardDetailsContactInfo.Multiline = True
		Me.YardDetailsContactInfo.Name = "YardDetailsContactInfo"
		Me.YardDetailsContactInfo.ReadOnly = True
		Me.YardDetailsContactInfo.Size = New System.Drawing.Size(224, 88)
		Me.YardDetailsContactInfo.TabIndex = 29
		'
		'Label27
		'
		Me.Label27.Location = New System.Drawing.Point(448, 184)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(100, 16)
		Me.Label27.TabIndex = 30
		Me.Label27.Text = "Contact Info:"
		'
		'YardDetailsTaxExemptID
		'
		Me.YardDetailsTaxExemptID.BackColor = System.Drawing.Color.White
		Me.YardDetailsTaxExemptID.Location = New System.Drawing.Point(152, 104)
		Me.YardDetailsTaxExemptID.Name = "YardDetailsTaxExemptID"
		Me.YardDetailsTaxExemptID.ReadOnly = True
		Me.YardDetailsTaxExemptID.Size = New System.Drawing.Size(120, 23)
		Me.YardDetailsTaxExemptID.TabIndex = 28
		'
		'Label26
		'
		Me.Label26.Location = New System.Drawing.Point(16, 104)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(136, 23)
		Me.Label26.TabIndex = 27
		Me.Label26.Text = "Tax Exempt ID:"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label25
		'
		Me.Label25.Location = New System.Drawing.Point(296, 40)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(96, 23)
		Me.Label25.TabIndex = 26
		Me.Label25.Text = "Store Number:"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'YardDetailsChargeAfterNumberDays
		'
		Me.YardDetailsChargeAfterNumberDays.BackColor = System.Drawing.Color.White
		Me.YardDetailsChargeAfterNumberDays.Location = New System.Drawing.Point(392, 136)
		Me.YardDetailsChargeAfterNumberDays.Name = "YardDetailsChargeAfterNumberDays"
		Me.YardDetailsChargeAfterNumberDays.ReadOnly = True
		Me.YardDetailsChargeAfterNumberDays.Size = New System.Drawing.Size(80, 23)
		Me.YardDetailsChargeAfterNumberDays.TabIndex = 24
		'
		'Label23
		'
		Me.Label23.Location = New System.Drawing.Point(256, 136)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(136, 23)
		Me.Label23.TabIndex = 23
		Me.Label23.Text = "Charge After # Days:"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'YardDetailsFinanceChargeRate
		'
		Me.YardDetailsFinanceChargeRate.BackColor = System.Drawing.Color.White
		Me.YardDetailsFinanceChargeRate.Location = New System.Drawing.Point(152, 136)
		Me.YardDetailsFinanceChargeRate.Name = "YardDetailsFinanceChargeRate"
		Me.YardDetailsFinanceChargeRate.ReadOnly = True
		Me.YardDetailsFinanceChargeRate.Size = New System.Drawing.Size(80, 23)
		Me.YardDetailsFinanceChargeRate.TabIndex = 22
		'
		'Label22
		'
		Me.Label22.Location = New System.Drawing.Point(16, 136)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(136, 23)
		Me.Label22.TabIndex = 21
		Me.Label22.Text = "Finance Charge Rate:"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'YardDetailsTimeZone
		'
		Me.YardDetailsTimeZone.BackColor = System.Drawing.Color.White
		Me.YardDetailsTimeZone.Location = New System.Drawing.Point(392, 72)
		Me.YardDetailsTimeZone.Name = "YardDetailsTimeZone"
		Me.YardDetailsTimeZone.ReadOnly = True
		Me.YardDetailsTimeZone.Size = New System.Drawing.Size(80, 23)
		Me.YardDetailsTimeZone.TabIndex = 20
		'
		'Label20
		'
		Me.Label20.Location = New System.Drawing.Point(296, 72)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(96, 23)
		Me.Label20.TabIndex = 19
		Me.Label20.Text = "Time Zone:"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label19
		'
		Me.Label19.Location = New System.Drawing.Point(392, 304)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(136, 16)
		Me.Label19.TabIndex = 18
		Me.Label19.Text = "Freight Notes:"
		'
		'YardDetailsFreightNotes
		'
		Me.YardDetailsFreightNotes.BackColor = System.Drawing.Color.White
		Me.YardDetailsFreightNotes.Location = New System.Drawing.Point(392, 320)
		Me.YardDetailsFreightNotes.Multiline = True
		Me.YardDetailsFreightNotes.Name = "YardDetailsFreightNotes"
		Me.YardDetailsFreightNotes.ReadOnly = True
		Me.YardDetailsFreightNotes.Size = New System.Drawing.Size(360, 40)
		Me.YardDetailsFreightNotes.TabIndex = 17
		'
		'Label18
		'
		Me.Label18.Location = New System.Drawing.Point(8, 304)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(136, 16)
		Me.Label18.TabIndex = 16
		Me.Label18.Text = "Notes:"
		'
		'YardDetailsNotes
		'
		Me.YardDetailsNotes.BackColor = System.Drawing.Color.White
		Me.YardDetailsNotes.Location = New System.Drawing.Point(8, 320)
		Me.YardDetailsNotes.Multiline = True
		Me.YardDetailsNotes.Name = "YardDetailsNotes"
		Me.YardDetailsNotes.ReadOnly = True
		Me.YardDetailsNotes.Size = New System.Drawing.Size(360, 40)
		Me.YardDetailsNotes.TabIndex = 15
		'
		'YardDetailsDRASARIOInstallDate
		'
		Me.YardDetailsDRASARIOInstallDate.BackColor = System.Drawing.Color.White
		Me.YardDetailsDRASARIOInstallDate.Location = New System.Drawing.Point(152, 72)
		Me.YardDetailsDRASARIOInstallDate.Name = "YardDetailsDRASARIOInstallDate"
		Me.YardDetailsDRASARIOInstallDate.ReadOnly = True
		Me.YardDetailsDRASARIOInstallDate.Size = New System.Drawing.Size(120, 23)
		Me.YardDetailsDRASARIOInstallDate.TabIndex = 14
		'
		'Label17
		'
		Me.Label17.Location = New System.Drawing.Point(16, 72)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(136, 23)
		Me.Label17.TabIndex = 13
		Me.Label17.Text = "DRASARIO Install Date:"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'YardDetailsYardName
		'
		Me.YardDetailsYardName.BackColor = System.Drawing.Color.White
		Me.YardDetailsYardName.Location = New System.Drawing.Point(152, 8)
		Me.YardDetailsYardName.Name = "YardDetailsYardName"
		Me.YardDetailsYardName.ReadOnly = True
		Me.YardDetailsYardName.Size = New System.Drawing.Size(368, 23)
		Me.YardDetailsYardName.TabIndex = 12
		'
		'Label16
		'
		Me.Label16.Location = New System.Drawing.Point(16, 8)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(136, 23)
		Me.Label16.TabIndex = 11
		Me.Label16.Text = "Yard Name:"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label15
		'
		Me.Label15.Location = New System.Drawing.Point(608, 56)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(136, 16)
		Me.Label15.TabIndex = 10
		Me.Label15.Text = "DRASARIO Review Dates:"
		'
		'YardDetailsDRASARIOReviewDates
		'
		Me.YardDetailsDRASARIOReviewDates.BackColor = System.Drawing.Color.White
		Me.YardDetailsDRASARIOReviewDates.Location = New System.Drawing.Point(608, 72)
		Me.YardDetailsDRASARIOReviewDates.Multiline = True
		Me.YardDetailsDRASARIOReviewDates.Name = "YardDetailsDRASARIOReviewDates"
		Me.YardDetailsDRASARIOReviewDates.ReadOnly = True
		Me.YardDetailsDRASARIOReviewDates.Size = New System.Drawing.Size(136, 72)
		Me.YardDetailsDRASARIOReviewDates.TabIndex = 9
		'
		'YardDetailStoreNumber
		'
		Me.YardDetailStoreNumber.BackColor = System.Drawing.Color.White
		Me.YardDetailStoreNumber.Location = New System.Drawing.Point(392, 40)
		Me.YardDetailStoreNumber.Name = "YardDetailStoreNumber"
		Me.YardDetailStoreNumber.ReadOnly = True
		Me.YardDetailStoreNumber.Size = New System.Drawing.Size(32, 23)
		Me.YardDetailStoreNumber.TabIndex = 8
		'
		'YardDetailENLName
		'
		Me.YardDetailENLName.BackColor = System.Drawing.Color.White
		Me.YardDetailENLName.Location = New System.Drawing.Point(152, 40)
		Me.YardDetailENLName.Name = "YardDetailENLName"
		Me.YardDetailENLName.ReadOnly = True
		Me.YardDetailENLName.Size = New System.Drawing.Size(120, 23)
		Me.YardDetailENLName.TabIndex = 7
		'
		'ShipToAddress
		'
		Me.ShipToAddress.BackColor = System.Drawing.Color.White
		Me.ShipToAddress.Location = New System.Drawing.Point(232, 200)
		Me.ShipToAddress.Multiline = True
		Me.ShipToAddress.Name = "ShipToAddress"
		Me.ShipToAddress.ReadOnly = True
		Me.ShipToAddress.Size = New System.Drawing.Size(200, 88)
		Me.ShipToAddress.TabIndex = 5
		'
		'Label14
		'
		Me.Label14.Location = New System.Drawing.Point(232, 184)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(100, 16)
		Me.Label14.TabIndex = 6
		Me.Label14.Text = "Ship To:"
		'
		'MemberDRASARIOReview
		'
		Me.MemberDRASARIOReview.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.MemberDRASARIOReview.Location = New System.Drawing.Point(584, 32)
		Me.MemberDRASARIOReview.Name = "MemberDRASARIOReview"
		Me.MemberDRASARIOReview.Size = New System.Drawing.Size(168, 24)
		Me.MemberDRASARIOReview.TabIndex = 4
		Me.MemberDRASARIOReview.Text = "DRASARIO Review Member"
		'
		'YardDetailsIsPORequired
		'
		Me.YardDetailsIsPORequired.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.YardDetailsIsPORequired.Location = New System.Drawing.Point(584, 152)
		Me.YardDetailsIsPORequired.Name = "YardDetailsIsPORequired"
		Me.YardDetailsIsPORequired.Size = New System.Drawing.Size(168, 24)
		Me.YardDetailsIsPORequired.TabIndex = 3
		Me.YardDetailsIsPORequired.Text = "PO Required"
		'
		'MemberDRASARIOGold
		'
		Me.MemberDRASARIOGold.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.MemberDRASARIOGold.Location = New System.Drawing.Point(584, 8)
		Me.MemberDRASARIOGold.Name = "MemberDRASARIOGold"
		Me.MemberDRASARIOGold.Size = New System.Drawing.Size(168, 24)
		Me.MemberDRASARIOGold.TabIndex = 2
		Me.MemberDRASARIOGold.Text = "DRASARIO Gold Member"
		'
		'BillToAddress
		'
		Me.BillToAddress.BackColor = System.Drawing.Color.White
		Me.BillToAddress.Location = New System.Drawing.Point(16, 200)
		Me.BillToAddress.Multiline = True
		Me.BillToAddress.Name = "BillToAddress"
		Me.BillToAddress.ReadOnly = True
		Me.BillToAddress.Size = New System.Drawing.Size(200, 88)
		Me.BillToAddress.TabIndex = 0
		'
		'Label13
		'
		Me.Label13.Location = New System.Drawing.Point(16, 184)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(100, 16)
		Me.Label13.TabIndex = 1
		Me.Label13.Text = "Bill To:"
		'
		'PanelHistory
		'
		Me.PanelHistory.Controls.Add(Me.HistoryPrintPreview)
		Me.PanelHistory.Controls.Add(Me.EmployeeToShow)
		Me.PanelHistory.Controls.Add(Me.Label46)
		Me.PanelHistory.Controls.Add(Me.LoadHistory)
		Me.PanelHistory.Controls.Add(Me.HistoryEndDate)
		Me.PanelHistory.Controls.Add(Me.HistoryBeginDate)
		Me.PanelHistory.Controls.Add(Me.HistoryListView)
		Me.PanelHistory.Controls.Add(Me.Label43)
		Me.PanelHistory.Controls.Add(Me.Label44)
		Me.PanelHistory.Location = New System.Drawing.Point(776, 752)
		Me.PanelHistory.Name = "PanelHistory"
		Me.PanelHistory.Size = New System.Drawing.Size(760, 360)
		Me.PanelHistory.TabIndex = 62
		Me.PanelHistory.Visible = False
		'
		'HistoryPrintPreview
		'
		Me.HistoryPrintPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.HistoryPrintPreview.Location = New System.Drawing.Point(16, 317)
		Me.HistoryPrintPreview.Name = "HistoryPrintPreview"
		Me.HistoryPrintPreview.Size = New System.Drawing.Size(162, 35)
		Me.HistoryPrintPreview.TabIndex = 64
		Me.HistoryPrintPreview.Text = "Print Preview"
		'
		'EmployeeToShow
		'
		Me.EmployeeToShow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.EmployeeToShow.Location = New System.Drawing.Point(16, 168)
		Me.EmployeeToShow.Name = "EmployeeToShow"
		Me.EmployeeToShow.Size = New System.Drawing.Size(162, 24)
		Me.EmployeeToShow.TabIndex = 47
		'
		'Label46
		'
		Me.Label46.Location = New System.Drawing.Point(16, 152)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(144, 16)
		Me.Label46.TabIndex = 46
		Me.Label46.Text = "Employee To Show:"
		'
		'LoadHistory
		'
		Me.LoadHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(193, Byte), Integer))
		Me.LoadHistory.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.LoadHistory.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LoadHistory.ForeColor = System.Drawing.Color.White
		Me.LoadHistory.Location = New System.Drawing.Point(16, 209)
		Me.LoadHistory.Name = "LoadHistory"
		Me.LoadHistory.Size = New System.Drawing.Size(162, 40)
		Me.LoadHistory.TabIndex = 42
		Me.LoadHistory.Text = "Load History"
		Me.LoadHistory.UseVisualStyleBackColor = False
		'
		'HistoryEndDate
		'
		Me.HistoryEndDate.CustomFormat = "ddd, MMM d, yyyy"
		Me.HistoryEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.HistoryEndDate.Location = New System.Drawing.Point(16, 112)
		Me.HistoryEndDate.Name = "HistoryEndDate"
		Me.HistoryEndDate.Size = New System.Drawing.Size(162, 23)
		Me.HistoryEndDate.TabIndex = 41
		'
		'HistoryBeginDate
		'
		Me.HistoryBeginDate.CustomFormat = "ddd, MMM d, yyyy"
		Me.HistoryBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.HistoryBeginDate.Location = New System.Drawing.Point(16, 56)
		Me.HistoryBeginDate.Name = "HistoryBeginDate"
		Me.HistoryBeginDate.Size = New System.Drawing.Size(162, 23)
		Me.HistoryBeginDate.TabIndex = 40
		'
		'HistoryListView
		'
		Me.HistoryListView.AllowColumnReorder = True
		Me.HistoryListView.BackColor = System.Drawing.Color.White
		Me.HistoryListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hlvPartLookupID, Me.hlvDateTimeOfLookup, Me.hlvInventoryNumber, Me.hlvCMPartCode, Me.hlvModelYear, Me.hlvModelCode, Me.hlvEmployeeName, Me.hlvTypeOfLocate})
		Me.HistoryListView.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HistoryListView.FullRowSelect = True
		Me.HistoryListView.GridLines = True
		Me.HistoryListView.Location = New System.Drawing.Point(184, 8)
		Me.HistoryListView.MultiSelect = False
		Me.HistoryListView.Name = "HistoryListView"
		Me.HistoryListView.Size = New System.Drawing.Size(560, 344)
		Me.HistoryListView.TabIndex = 39
		Me.HistoryListView.UseCompatibleStateImageBehavior = False
		Me.HistoryListView.View = System.Windows.Forms.View.Details
		'
		'hlvPartLookupID
		'
		Me.hlvPartLookupID.Text = "PartLookupID"
		Me.hlvPartLookupID.Width = 0
		'
		'hlvDateTimeOfLookup
		'
		Me.hlvDateTimeOfLookup.Text = "Date and Time"
		Me.hlvDateTimeOfLookup.Width = 125
		'
		'hlvInventoryNumber
		'
		Me.hlvInventoryNumber.Text = "Inventory #"
		Me.hlvInventoryNumber.Width = 95
		'
		'hlvCMPartCode
		'
		Me.hlvCMPartCode.Text = "Part"
		Me.hlvCMPartCode.Width = 45
		'
		'hlvModelYear
		'
		Me.hlvModelYear.Text = "Year"
		Me.hlvModelYear.Width = 45
		'
		'hlvModelCode
		'
		Me.hlvModelCode.Text = "Model"
		Me.hlvModelCode.Width = 75
		'
		'hlvEmployeeName
		'
		Me.hlvEmployeeName.Text = "Employee"
		Me.hlvEmployeeName.Width = 75
		'
		'hlvTypeOfLocate
		'
		Me.hlvTypeOfLocate.Text = "L T"
		Me.hlvTypeOfLocate.Width = 50
		'
		'Label43
		'
		Me.Label43.Location = New System.Drawing.Point(16, 40)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(144, 16)
		Me.Label43.TabIndex = 43
		Me.Label43.Text = "Start Date To Show:"
		'
		'Label44
		'
		Me.Label44.Location = New System.Drawing.Point(16, 96)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(144, 16)
		Me.Label44.TabIndex = 44
		Me.Label44.Text = "End Date To Show:"
		'
		'StatusBar
		'
		Me.StatusBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(94, Byte), Integer))
		Me.StatusBar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.StatusBar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StatusBar.ForeColor = System.Drawing.Color.White
		Me.StatusBar.Location = New System.Drawing.Point(0, 464)
		Me.StatusBar.Name = "StatusBar"
		Me.StatusBar.Size = New System.Drawing.Size(761, 37)
		Me.StatusBar.TabIndex = 81
		'
		'SplashPanel
		'
		Me.SplashPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.SplashPanel.Controls.Add(Me.LinkLabel1)
		Me.SplashPanel.Controls.Add(Me.PictureBox3)
		Me.SplashPanel.Enabled = False
		Me.SplashPanel.Location = New System.Drawing.Point(1, 904)
		Me.SplashPanel.Name = "SplashPanel"
		Me.SplashPanel.Size = New System.Drawing.Size(760, 464)
		Me.SplashPanel.TabIndex = 88
		'
		'LinkLabel1
		'
		Me.LinkLabel1.Location = New System.Drawing.Point(80, 440)
		Me.LinkLabel1.Name = "LinkLabel1"
		Me.LinkLabel1.Size = New System.Drawing.Size(600, 16)
		Me.LinkLabel1.TabIndex = 89
		Me.LinkLabel1.TabStop = True
		Me.LinkLabel1.Text = "Click Here To Close This Window"
		Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.LinkLabel1.Visible = False
		'
		'PictureBox3
		'
		Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
		Me.PictureBox3.Location = New System.Drawing.Point(80, 16)
		Me.PictureBox3.Name = "PictureBox3"
		Me.PictureBox3.Size = New System.Drawing.Size(600, 408)
		Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox3.TabIndex = 87
		Me.PictureBox3.TabStop = False
		'
		'LocateOptionsPanel
		'
		Me.LocateOptionsPanel.Controls.Add(Me.LPPerformed)
		Me.LocateOptionsPanel.Controls.Add(Me.DoLP)
		Me.LocateOptionsPanel.Controls.Add(Me.LGPerformed)
		Me.LocateOptionsPanel.Controls.Add(Me.DoLG)
		Me.LocateOptionsPanel.Controls.Add(Me.LBPerformed)
		Me.LocateOptionsPanel.Controls.Add(Me.DoLB)
		Me.LocateOptionsPanel.Controls.Add(Me.LAPerformed)
		Me.LocateOptionsPanel.Controls.Add(Me.DoLA)
		Me.LocateOptionsPanel.Location = New System.Drawing.Point(120, 88)
		Me.LocateOptionsPanel.Name = "LocateOptionsPanel"
		Me.LocateOptionsPanel.Size = New System.Drawing.Size(152, 96)
		Me.LocateOptionsPanel.TabIndex = 89
		Me.LocateOptionsPanel.Visible = False
		'
		'LPPerformed
		'
		Me.LPPerformed.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.LPPerformed.Location = New System.Drawing.Point(8, 72)
		Me.LPPerformed.Name = "LPPerformed"
		Me.LPPerformed.Size = New System.Drawing.Size(16, 24)
		Me.LPPerformed.TabIndex = 7
		Me.LPPerformed.TabStop = False
		'
		'DoLP
		'
		Me.DoLP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DoLP.Location = New System.Drawing.Point(24, 72)
		Me.DoLP.Name = "DoLP"
		Me.DoLP.Size = New System.Drawing.Size(128, 24)
		Me.DoLP.TabIndex = 6
		Me.DoLP.Text = " LP - Priced Parts"
		Me.DoLP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LGPerformed
		'
		Me.LGPerformed.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.LGPerformed.Location = New System.Drawing.Point(8, 48)
		Me.LGPerformed.Name = "LGPerformed"
		Me.LGPerformed.Size = New System.Drawing.Size(16, 24)
		Me.LGPerformed.TabIndex = 5
		Me.LGPerformed.TabStop = False
		'
		'DoLG
		'
		Me.DoLG.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DoLG.Location = New System.Drawing.Point(24, 48)
		Me.DoLG.Name = "DoLG"
		Me.DoLG.Size = New System.Drawing.Size(128, 24)
		Me.DoLG.TabIndex = 4
		Me.DoLG.Text = " LG - Geo Code"
		Me.DoLG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LBPerformed
		'
		Me.LBPerformed.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.LBPerformed.Location = New System.Drawing.Point(8, 24)
		Me.LBPerformed.Name = "LBPerformed"
		Me.LBPerformed.Size = New System.Drawing.Size(16, 24)
		Me.LBPerformed.TabIndex = 3
		Me.LBPerformed.TabStop = False
		'
		'DoLB
		'
		Me.DoLB.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DoLB.Location = New System.Drawing.Point(24, 24)
		Me.DoLB.Name = "DoLB"
		Me.DoLB.Size = New System.Drawing.Size(128, 24)
		Me.DoLB.TabIndex = 2
		Me.DoLB.Text = " LB - Best Fit"
		Me.DoLB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LAPerformed
		'
		Me.LAPerformed.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.LAPerformed.Location = New System.Drawing.Point(8, 0)
		Me.LAPerformed.Name = "LAPerformed"
		Me.LAPerformed.Size = New System.Drawing.Size(16, 24)
		Me.LAPerformed.TabIndex = 1
		Me.LAPerformed.TabStop = False
		'
		'DoLA
		'
		Me.DoLA.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DoLA.Location = New System.Drawing.Point(24, 0)
		Me.DoLA.Name = "DoLA"
		Me.DoLA.Size = New System.Drawing.Size(128, 24)
		Me.DoLA.TabIndex = 0
		Me.DoLA.Text = " LA - Area"
		Me.DoLA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TheHelpButton
		'
		Me.TheHelpButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TheHelpButton.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TheHelpButton.ForeColor = System.Drawing.Color.White
		Me.TheHelpButton.Location = New System.Drawing.Point(706, 40)
		Me.TheHelpButton.Name = "TheHelpButton"
		Me.TheHelpButton.Size = New System.Drawing.Size(54, 23)
		Me.TheHelpButton.TabIndex = 90
		Me.TheHelpButton.Text = "Help"
		Me.TheHelpButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LocateStartTime
		'
		Me.LocateStartTime.Location = New System.Drawing.Point(128, 0)
		Me.LocateStartTime.Name = "LocateStartTime"
		Me.LocateStartTime.Size = New System.Drawing.Size(200, 16)
		Me.LocateStartTime.TabIndex = 91
		Me.LocateStartTime.Text = "Locate Start Time"
		Me.LocateStartTime.Visible = False
		'
		'LocateFinishTime
		'
		Me.LocateFinishTime.Location = New System.Drawing.Point(128, 16)
		Me.LocateFinishTime.Name = "LocateFinishTime"
		Me.LocateFinishTime.Size = New System.Drawing.Size(200, 16)
		Me.LocateFinishTime.TabIndex = 92
		Me.LocateFinishTime.Text = "Locate Finish Time"
		Me.LocateFinishTime.Visible = False
		'
		'TimeToFinish
		'
		Me.TimeToFinish.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TimeToFinish.Location = New System.Drawing.Point(328, 8)
		Me.TimeToFinish.Name = "TimeToFinish"
		Me.TimeToFinish.Size = New System.Drawing.Size(144, 23)
		Me.TimeToFinish.TabIndex = 93
		Me.TimeToFinish.Text = "Time To Finish"
		Me.TimeToFinish.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.TimeToFinish.Visible = False
		'
		'GeoPanel
		'
		Me.GeoPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.GeoPanel.Controls.Add(Me.CancelGeoLookup)
		Me.GeoPanel.Controls.Add(Me.GeoLookupListView)
		Me.GeoPanel.Controls.Add(Me.GeoStateListBox)
		Me.GeoPanel.Location = New System.Drawing.Point(288, 8)
		Me.GeoPanel.Name = "GeoPanel"
		Me.GeoPanel.Size = New System.Drawing.Size(472, 448)
		Me.GeoPanel.TabIndex = 94
		Me.GeoPanel.Visible = False
		'
		'CancelGeoLookup
		'
		Me.CancelGeoLookup.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CancelGeoLookup.Location = New System.Drawing.Point(240, 416)
		Me.CancelGeoLookup.Name = "CancelGeoLookup"
		Me.CancelGeoLookup.Size = New System.Drawing.Size(224, 23)
		Me.CancelGeoLookup.TabIndex = 107
		Me.CancelGeoLookup.Text = "Cancel Geo Locate"
		'
		'GeoLookupListView
		'
		Me.GeoLookupListView.AllowColumnReorder = True
		Me.GeoLookupListView.BackColor = System.Drawing.Color.White
		Me.GeoLookupListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.gllvStateAbvr, Me.gllvRegion, Me.gllvPostalCode})
		Me.GeoLookupListView.ContextMenu = Me.EmployeeContextMenu
		Me.GeoLookupListView.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GeoLookupListView.FullRowSelect = True
		Me.GeoLookupListView.GridLines = True
		Me.GeoLookupListView.Location = New System.Drawing.Point(240, 8)
		Me.GeoLookupListView.MultiSelect = False
		Me.GeoLookupListView.Name = "GeoLookupListView"
		Me.GeoLookupListView.Size = New System.Drawing.Size(224, 400)
		Me.GeoLookupListView.TabIndex = 106
		Me.ToolTip1.SetToolTip(Me.GeoLookupListView, "DOUBLE Click the City or Region To Start Search")
		Me.GeoLookupListView.UseCompatibleStateImageBehavior = False
		Me.GeoLookupListView.View = System.Windows.Forms.View.Details
		'
		'gllvStateAbvr
		'
		Me.gllvStateAbvr.Text = "Abvr"
		Me.gllvStateAbvr.Width = 50
		'
		'gllvRegion
		'
		Me.gllvRegion.Text = "Region"
		Me.gllvRegion.Width = 150
		'
		'gllvPostalCode
		'
		Me.gllvPostalCode.Text = "PostalCode"
		Me.gllvPostalCode.Width = 0
		'
		'GeoStateListBox
		'
		Me.GeoStateListBox.AllowColumnReorder = True
		Me.GeoStateListBox.BackColor = System.Drawing.Color.White
		Me.GeoStateListBox.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.gslvStateAbvr, Me.gslvStateName})
		Me.GeoStateListBox.ContextMenu = Me.EmployeeContextMenu
		Me.GeoStateListBox.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GeoStateListBox.FullRowSelect = True
		Me.GeoStateListBox.GridLines = True
		Me.GeoStateListBox.Location = New System.Drawing.Point(8, 8)
		Me.GeoStateListBox.MultiSelect = False
		Me.GeoStateListBox.Name = "GeoStateListBox"
		Me.GeoStateListBox.Size = New System.Drawing.Size(224, 432)
		Me.GeoStateListBox.TabIndex = 105
		Me.ToolTip1.SetToolTip(Me.GeoStateListBox, "Single Click On The State or Province")
		Me.GeoStateListBox.UseCompatibleStateImageBehavior = False
		Me.GeoStateListBox.View = System.Windows.Forms.View.Details
		'
		'gslvStateAbvr
		'
		Me.gslvStateAbvr.Text = "Abvr"
		Me.gslvStateAbvr.Width = 50
		'
		'gslvStateName
		'
		Me.gslvStateName.Text = "State or Province"
		Me.gslvStateName.Width = 150
		'
		'ToolTip1
		'
		Me.ToolTip1.ShowAlways = True
		'
		'dbCN
		'
		Me.dbCN.ConnectionString = "workstation id=workstation.example;packet size=4096;integrated security=SSPI;data source=LOCA" & _
			"LHOST;persist security info=False;initial catalog=DRASARIO"
		Me.dbCN.FireInfoMessageEventOnUserErrors = False
		'
		'SqlDataAdapter1
		'
		Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
		Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ENL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ENLName", "ENLName"), New System.Data.Common.DataColumnMapping("StoreNumber", "StoreNumber"), New System.Data.Common.DataColumnMapping("YardName", "YardName"), New System.Data.Common.DataColumnMapping("DRASARIOInstallDate", "DRASARIOInstallDate"), New System.Data.Common.DataColumnMapping("MemberDRASARIOGold", "MemberDRASARIOGold"), New System.Data.Common.DataColumnMapping("MemberDRASARIOReview", "MemberDRASARIOReview"), New System.Data.Common.DataColumnMapping("DRASARIOReviewDate1", "DRASARIOReviewDate1"), New System.Data.Common.DataColumnMapping("DRASARIOReviewDate2", "DRASARIOReviewDate2"), New System.Data.Common.DataColumnMapping("DRASARIOReviewDate3", "DRASARIOReviewDate3"), New System.Data.Common.DataColumnMapping("TimeZone", "TimeZone"), New System.Data.Common.DataColumnMapping("Notes1", "Notes1"), New System.Data.Common.DataColumnMapping("Notes2", "Notes2"), New System.Data.Common.DataColumnMapping("TaxExemptID", "TaxExemptID"), New System.Data.Common.DataColumnMapping("IsPORequired", "IsPORequired"), New System.Data.Common.DataColumnMapping("FinanceChargeRate", "FinanceChargeRate"), New System.Data.Common.DataColumnMapping("ChargeAppliedAfterNumDays", "ChargeAppliedAfterNumDays"), New System.Data.Common.DataColumnMapping("BillToAttentionLine", "BillToAttentionLine"), New System.Data.Common.DataColumnMapping("BillToAddress1", "BillToAddress1"), New System.Data.Common.DataColumnMapping("BillToAddress2", "BillToAddress2"), New System.Data.Common.DataColumnMapping("BillToCity", "BillToCity"), New System.Data.Common.DataColumnMapping("BillToState", "BillToState"), New System.Data.Common.DataColumnMapping("BillToPostalCode", "BillToPostalCode"), New System.Data.Common.DataColumnMapping("BillToCountry", "BillToCountry"), New System.Data.Common.DataColumnMapping("ShipToAttentionLine", "ShipToAttentionLine"), New System.Data.Common.DataColumnMapping("ShipToAddress1", "ShipToAddress1"), New System.Data.Common.DataColumnMapping("ShipToAddress2", "ShipToAddress2"), New System.Data.Common.DataColumnMapping("ShipToCity", "ShipToCity"), New System.Data.Common.DataColumnMapping("ShipToState", "ShipToState"), New System.Data.Common.DataColumnMapping("ShipToPostalCode", "ShipToPostalCode"), New System.Data.Common.DataColumnMapping("ShipToCountry", "ShipToCountry"), New System.Data.Common.DataColumnMapping("FreightNotes1", "FreightNotes1"), New System.Data.Common.DataColumnMapping("FreightNotes2", "FreightNotes2"), New System.Data.Common.DataColumnMapping("ContactName", "ContactName"), New System.Data.Common.DataColumnMapping("ContactPhone1", "ContactPhone1"), New System.Data.Common.DataColumnMapping("ContactPhone2", "ContactPhone2"), New System.Data.Common.DataColumnMapping("ContactFax", "ContactFax"), New System.Data.Common.DataColumnMapping("ContactEmail", "ContactEmail")})})
		'
		'SqlSelectCommand1
		'
		Me.SqlSelectCommand1.CommandText = resources.GetString("SqlSelectCommand1.CommandText")
		Me.SqlSelectCommand1.Connection = Me.dbCN
		'
		'SqlDataAdapter2
		'
		Me.SqlDataAdapter2.SelectCommand = Me.SqlSelectCommand2
		Me.SqlDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PartLookups", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("EmployeeName", "EmployeeName"), New System.Data.Common.DataColumnMapping("PartLookupID", "PartLookupID"), New System.Data.Common.DataColumnMapping("DateTimeOfLookup", "DateTimeOfLookup"), New System.Data.Common.DataColumnMapping("InventoryNumber", "InventoryNumber"), New System.Data.Common.DataColumnMapping("ModelYear", "ModelYear"), New System.Data.Common.DataColumnMapping("ModelCode", "ModelCode"), New System.Data.Common.DataColumnMapping("LocatePerformed", "LocatePerformed"), New System.Data.Common.DataColumnMapping("EmployeeID", "EmployeeID"), New System.Data.Common.DataColumnMapping("CMPartCode", "CMPartCode"), New System.Data.Common.DataColumnMapping("TypeOfLocate", "TypeOfLocate")})})
		'
		'SqlSelectCommand2
		'
		Me.SqlSelectCommand2.CommandText = resources.GetString("SqlSelectCommand2.CommandText")
		Me.SqlSelectCommand2.Connection = Me.dbCN
		'
		'PartLocatorMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(1552, 1028)
		Me.Controls.Add(Me.GeoPanel)
		Me.Controls.Add(Me.SplashPanel)
		Me.Controls.Add(Me.LocateOptionsPanel)
		Me.Controls.Add(Me.StatusBar)
		Me.Controls.Add(Me.PanelHistory)
		Me.Controls.Add(Me.PanelYardDetail)
		Me.Controls.Add(Me.PanelPartDetail)
		Me.Controls.Add(Me.PanelSettings)
		Me.Controls.Add(Me.PanelResponseSummaries)
		Me.Controls.Add(Me.SelectSettings)
		Me.Controls.Add(Me.SelectHistory)
		Me.Controls.Add(Me.SelectYardDetail)
		Me.Controls.Add(Me.SelectPartDetail)
		Me.Controls.Add(Me.SelectDRASARIOLocate)
		Me.Controls.Add(Me.SelectDRASARIOExchange)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.TheHelpButton)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.TimeToFinish)
		Me.Controls.Add(Me.LocateFinishTime)
		Me.Controls.Add(Me.LocateStartTime)
		Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximumSize = New System.Drawing.Size(2000, 2000)
		Me.MinimumSize = New System.Drawing.Size(768, 520)
		Me.Name = "PartLocatorMain"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "DRASARIO Parts Locator"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelResponseSummaries.ResumeLayout(False)
		Me.PanelResponseSummaries.PerformLayout()
		Me.PanelSettings.ResumeLayout(False)
		Me.PanelSettings.PerformLayout()
		Me.PanelPartDetail.ResumeLayout(False)
		Me.PanelPartDetail.PerformLayout()
		Me.PanelYardDetail.ResumeLayout(False)
		Me.PanelYardDetail.PerformLayout()
		Me.PanelHistory.ResumeLayout(False)
		Me.SplashPanel.ResumeLayout(False)
		Me.SplashPanel.PerformLayout()
		CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.LocateOptionsPanel.ResumeLayout(False)
		Me.GeoPanel.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
