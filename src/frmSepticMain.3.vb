Partial Public Class frmSepticMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblSepticDilutionModel = New System.Windows.Forms.Label
        Me.tabcontrolpage = New System.Windows.Forms.TabControl
        Me.tabStartHere = New System.Windows.Forms.TabPage
        Me.cmbAvgNumDaysUse = New System.Windows.Forms.ComboBox
        Me.grpboxResidentialFlow = New System.Windows.Forms.GroupBox
        Me.lblResidentialFlow = New System.Windows.Forms.Label
        Me.txtNumberofDwellingUnits = New System.Windows.Forms.TextBox
        Me.lblNumberofDwellingUnits = New System.Windows.Forms.Label
        Me.btnResidentialFlowNo = New System.Windows.Forms.RadioButton
        Me.btnResidentialFlowYes = New System.Windows.Forms.RadioButton
        Me.grpboxGenericFlow = New System.Windows.Forms.GroupBox
        Me.lblUnitType = New System.Windows.Forms.Label
        Me.txtUnitType = New System.Windows.Forms.TextBox
        Me.lblGallonsPerUnit = New System.Windows.Forms.Label
        Me.lblTotalUnits = New System.Windows.Forms.Label
        Me.txtGallonsPerUnit = New System.Windows.Forms.TextBox
        Me.txtTotalUnits = New System.Windows.Forms.TextBox
        Me.grpboxVegUptake = New System.Windows.Forms.GroupBox
        Me.txtVegUptakePct = New System.Windows.Forms.TextBox
        Me.lblVegUptakePct = New System.Windows.Forms.Label
        Me.btnVegUptakeNo = New System.Windows.Forms.RadioButton
        Me.btnVegUptakeYes = New System.Windows.Forms.RadioButton
        Me.grpboxSoils = New System.Windows.Forms.GroupBox
        Me.btnSoilsB = New System.Windows.Forms.RadioButton
        Me.btnSoilsA = New System.Windows.Forms.RadioButton
        Me.txtAvgNumberDaysUse = New System.Windows.Forms.TextBox
        Me.txtAvgNitrateStandardToBeMet = New System.Windows.Forms.TextBox
        Me.lblAvgNitStdToBeMet = New System.Windows.Forms.Label
        Me.txtTotAcreageForDilution = New System.Windows.Forms.TextBox
        Me.lblTotAcreageForDilution = New System.Windows.Forms.Label
        Me.txtAssumedTotalNitrogenConcentration = New System.Windows.Forms.TextBox
        Me.lblAssumedTotalNitrogenConcentration = New System.Windows.Forms.Label
        Me.lblAvgDaysUse = New System.Windows.Forms.Label
        Me.grpboxFlowByNumberOfPeople = New System.Windows.Forms.GroupBox
        Me.lblGallonsPerPerson = New System.Windows.Forms.Label
        Me.lblNumberOfPeople = New System.Windows.Forms.Label
        Me.txtGallonsPerPerson = New System.Windows.Forms.TextBox
        Me.txtNumberOfPeople = New System.Windows.Forms.TextBox
        Me.grpboxFlowBySquareFeet = New System.Windows.Forms.GroupBox
        Me.lblTotalSqFt = New System.Windows.Forms.Label
        Me.lblGallonsPerSqFT = New System.Windows.Forms.Label
        Me.txtGallonsPerSqFt = New System.Windows.Forms.TextBox
        Me.txtTotalSqFt = New System.Windows.Forms.TextBox
        Me.grpboxSepticSystemType = New System.Windows.Forms.GroupBox
        Me.lblAcceptedNitrateReductionPct = New System.Windows.Forms.Label
        Me.txtAcceptedPctNitrateReduction = New System.Windows.Forms.TextBox
        Me.cmbSystemType = New System.Windows.Forms.ComboBox
        Me.grpboxDesiredTask = New System.Windows.Forms.GroupBox
        Me.btnMaximumFlow = New System.Windows.Forms.RadioButton
        Me.btnMaximumFloorArea = New System.Windows.Forms.RadioButton
        Me.btnRequiredAcreage = New System.Windows.Forms.RadioButton
        Me.btnNitrateNitrogenConcentration = New System.Windows.Forms.RadioButton
        Me.btnMaximumNumberOfPeople = New System.Windows.Forms.RadioButton
        Me.tabApplicantInfo = New System.Windows.Forms.TabPage
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.lblLot = New System.Windows.Forms.Label
        Me.lblBlock = New System.Windows.Forms.Label
        Me.lblTown = New System.Windows.Forms.Label
        Me.lblAppName = New System.Windows.Forms.Label
        Me.lblAppNumber = New System.Windows.Forms.Label
        Me.txtBlock = New System.Windows.Forms.TextBox
        Me.txtTown = New System.Windows.Forms.TextBox
        Me.txtAppName = New System.Windows.Forms.TextBox
        Me.txtAppNumber = New System.Windows.Forms.TextBox
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnResults = New System.Windows.Forms.Button
        Me.btnNewCalc = New System.Windows.Forms.Button
        Me.tabcontrolpage.SuspendLayout()
        Me.tabStartHere.SuspendLayout()
        Me.grpboxResidentialFlow.SuspendLayout()
        Me.grpboxGenericFlow.SuspendLayout()
        Me.grpboxVegUptake.SuspendLayout()
        Me.grpboxSoils.SuspendLayout()
        Me.grpboxFlowByNumberOfPeople.SuspendLayout()
        Me.grpboxFlowBySquareFeet.SuspendLayout()
        Me.grpboxSepticSystemType.SuspendLayout()
        Me.grpboxDesiredTask.SuspendLayout()
        Me.tabApplicantInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSepticDilutionModel
        '
        Me.lblSepticDilutionModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSepticDilutionModel.Location = New System.Drawing.Point(112, 0)
        Me.lblSepticDilutionModel.Name = "lblSepticDilutionModel"
        Me.lblSepticDilutionModel.Size = New System.Drawing.Size(408, 32)
        Me.lblSepticDilutionModel.TabIndex = 0
        Me.lblSepticDilutionModel.Text = "Zalrevo Septic Dilution Model"
        '
        'tabcontrolpage
        '
        Me.tabcontrolpage.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabStartHere, Me.tabApplicantInfo})
        Me.tabcontrolpage.Location = New System.Drawing.Point(8, 32)
        Me.tabcontrolpage.Name = "tabcontrolpage"
        Me.tabcontrolpage.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.tabcontrolpage, True)
        Me.tabcontrolpage.Size = New System.Drawing.Size(648, 384)
        Me.tabcontrolpage.TabIndex = 0
        '
        'tabStartHere
        '
        Me.tabStartHere.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbAvgNumDaysUse, Me.grpboxResidentialFlow, Me.grpboxGenericFlow, Me.grpboxVegUptake, Me.grpboxSoils, Me.txtAvgNumberDaysUse, Me.txtAvgNitrateStandardToBeMet, Me.lblAvgNitStdToBeMet, Me.txtTotAcreageForDilution, Me.lblTotAcreageForDilution, Me.txtAssumedTotalNitrogenConcentration, Me.lblAssumedTotalNitrogenConcentration, Me.lblAvgDaysUse, Me.grpboxFlowByNumberOfPeople, Me.grpboxFlowBySquareFeet, Me.grpboxSepticSystemType, Me.grpboxDesiredTask})
        Me.tabStartHere.Location = New System.Drawing.Point(4, 22)
        Me.tabStartHere.Name = "tabStartHere"
        Me.tabStartHere.Size = New System.Drawing.Size(640, 358)
        Me.tabStartHere.TabIndex = 0
        Me.tabStartHere.Text = "Start Here"
        '
        'cmbAvgNumDaysUse
        '
        Me.cmbAvgNumDaysUse.Items.AddRange(New Object() {"Week", "Year"})
        Me.cmbAvgNumDaysUse.Location = New System.Drawing.Point(536, 200)
        Me.cmbAvgNumDaysUse.Name = "cmbAvgNumDaysUse"
        Me.cmbAvgNumDaysUse.Size = New System.Drawing.Size(56, 21)
        Me.cmbAvgNumDaysUse.TabIndex = 16
        '
        'grpboxResidentialFlow
        '
        Me.grpboxResidentialFlow.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblResidentialFlow, Me.txtNumberofDwellingUnits, Me.lblNumberofDwellingUnits, Me.btnResidentialFlowNo, Me.btnResidentialFlowYes})
        Me.grpboxResidentialFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxResidentialFlow, "Residential Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxResidentialFlow, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.grpboxResidentialFlow, "")
        Me.grpboxResidentialFlow.Location = New System.Drawing.Point(8, 144)
        Me.grpboxResidentialFlow.Name = "grpboxResidentialFlow"
        Me.HelpProvider1.SetShowHelp(Me.grpboxResidentialFlow, True)
        Me.grpboxResidentialFlow.Size = New System.Drawing.Size(624, 48)
        Me.grpboxResidentialFlow.TabIndex = 4
        Me.grpboxResidentialFlow.TabStop = False
        Me.grpboxResidentialFlow.Text = "Residential Wastewater Flow"
        '
        'lblResidentialFlow
        '
        Me.lblResidentialFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResidentialFlow.Location = New System.Drawing.Point(8, 24)
        Me.lblResidentialFlow.Name = "lblResidentialFlow"
        Me.lblResidentialFlow.Size = New System.Drawing.Size(256, 16)
        Me.lblResidentialFlow.TabIndex = 0
        Me.lblResidentialFlow.Text = "Is there a residential wastewater flow component?"
        '
        'txtNumberofDwellingUnits
        '
        Me.txtNumberofDwellingUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtNumberofDwellingUnits, "Residential Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNumberofDwellingUnits, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtNumberofDwellingUnits, "")
        Me.txtNumberofDwellingUnits.Location = New System.Drawing.Point(584, 24)
        Me.txtNumberofDwellingUnits.MaxLength = 3
        Me.txtNumberofDwellingUnits.Name = "txtNumberofDwellingUnits"
        Me.HelpProvider1.SetShowHelp(Me.txtNumberofDwellingUnits, True)
        Me.txtNumberofDwellingUnits.Size = New System.Drawing.Size(32, 20)
        Me.txtNumberofDwellingUnits.TabIndex = 4
        Me.txtNumberofDwellingUnits.Text = ""
        Me.txtNumberofDwellingUnits.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNumberofDwellingUnits
        '
        Me.lblNumberofDwellingUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberofDwellingUnits.Location = New System.Drawing.Point(408, 24)
        Me.lblNumberofDwellingUnits.Name = "lblNumberofDwellingUnits"
        Me.lblNumberofDwellingUnits.Size = New System.Drawing.Size(184, 16)
        Me.lblNumberofDwellingUnits.TabIndex = 3
        Me.lblNumberofDwellingUnits.Text = "Number of residential dwelling units"
        '
        'btnResidentialFlowNo
        '
        Me.btnResidentialFlowNo.Checked = True
        Me.btnResidentialFlowNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnResidentialFlowNo, "Residential Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.btnResidentialFlowNo, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnResidentialFlowNo.Location = New System.Drawing.Point(352, 24)
        Me.btnResidentialFlowNo.Name = "btnResidentialFlowNo"
        Me.HelpProvider1.SetShowHelp(Me.btnResidentialFlowNo, True)
        Me.btnResidentialFlowNo.Size = New System.Drawing.Size(40, 16)
        Me.btnResidentialFlowNo.TabIndex = 2
        Me.btnResidentialFlowNo.TabStop = True
        Me.btnResidentialFlowNo.Text = "No"
        '
        'btnResidentialFlowYes
        '
        Me.btnResidentialFlowYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnResidentialFlowYes, "Residential Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.btnResidentialFlowYes, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnResidentialFlowYes.Location = New System.Drawing.Point(288, 24)
        Me.btnResidentialFlowYes.Name = "btnResidentialFlowYes"
        Me.HelpProvider1.SetShowHelp(Me.btnResidentialFlowYes, True)
        Me.btnResidentialFlowYes.Size = New System.Drawing.Size(48, 16)
        Me.btnResidentialFlowYes.TabIndex = 1
        Me.btnResidentialFlowYes.Text = "Yes"
        '
        'grpboxGenericFlow
        '
        Me.grpboxGenericFlow.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUnitType, Me.txtUnitType, Me.lblGallonsPerUnit, Me.lblTotalUnits, Me.txtGallonsPerUnit, Me.txtTotalUnits})
        Me.grpboxGenericFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxGenericFlow, "Other Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxGenericFlow, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.grpboxGenericFlow, "")
        Me.grpboxGenericFlow.Location = New System.Drawing.Point(416, 56)
        Me.grpboxGenericFlow.Name = "grpboxGenericFlow"
        Me.grpboxGenericFlow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me.grpboxGenericFlow, True)
        Me.grpboxGenericFlow.Size = New System.Drawing.Size(216, 88)
        Me.grpboxGenericFlow.TabIndex = 3
        Me.grpboxGenericFlow.TabStop = False
        Me.grpboxGenericFlow.Text = "Other Wastewater Flow"
        '
        'lblUnitType
        '
        Me.lblUnitType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitType.Location = New System.Drawing.Point(8, 16)
        Me.lblUnitType.Name = "lblUnitType"
        Me.lblUnitType.Size = New System.Drawing.Size(64, 16)
        Me.lblUnitType.TabIndex = 0
        Me.lblUnitType.Text = "Unit Type"
        '
        'txtUnitType
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtUnitType, "Other Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.txtUnitType, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtUnitType, "")
        Me.txtUnitType.Location = New System.Drawing.Point(72, 16)
        Me.txtUnitType.MaxLength = 25
        Me.txtUnitType.Name = "txtUnitType"
        Me.HelpProvider1.SetShowHelp(Me.txtUnitType, True)
        Me.txtUnitType.Size = New System.Drawing.Size(136, 20)
        Me.txtUnitType.TabIndex = 1
        Me.txtUnitType.Text = ""
        '
        'lblGallonsPerUnit
        '
        Me.lblGallonsPerUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGallonsPerUnit.Location = New System.Drawing.Point(8, 64)
        Me.lblGallonsPerUnit.Name = "lblGallonsPerUnit"
        Me.lblGallonsPerUnit.Size = New System.Drawing.Size(128, 16)
        Me.lblGallonsPerUnit.TabIndex = 4
        Me.lblGallonsPerUnit.Text = "Gallons per Unit"
        '
        'lblTotalUnits
        '
        Me.lblTotalUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalUnits.Location = New System.Drawing.Point(8, 40)
        Me.lblTotalUnits.Name = "lblTotalUnits"
        Me.lblTotalUnits.Size = New System.Drawing.Size(128, 16)
        Me.lblTotalUnits.TabIndex = 2
        Me.lblTotalUnits.Text = "Total Units"
        '
        'txtGallonsPerUnit
        '
        Me.txtGallonsPerUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtGallonsPerUnit, "Other Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGallonsPerUnit, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtGallonsPerUnit, "")
        Me.txtGallonsPerUnit.Location = New System.Drawing.Point(160, 64)
        Me.txtGallonsPerUnit.MaxLength = 10
        Me.txtGallonsPerUnit.Name = "txtGallonsPerUnit"
        Me.HelpProvider1.SetShowHelp(Me.txtGallonsPerUnit, True)
        Me.txtGallonsPerUnit.Size = New System.Drawing.Size(48, 20)
        Me.txtGallonsPerUnit.TabIndex = 5
        Me.txtGallonsPerUnit.Text = ""
        '
        'txtTotalUnits
        '
        Me.txtTotalUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtTotalUnits, "Other Wastewater Flow")
        Me.HelpProvider1.SetHelpNavigator(Me.txtTotalUnits, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtTotalUnits, "")
        Me.txtTotalUnits.Location = New System.Drawing.Point(160, 40)
        Me.txtTotalUnits.MaxLength = 5
        Me.txtTotalUnits.Name = "txtTotalUnits"
        Me.HelpProvider1.SetShowHelp(Me.txtTotalUnits, True)
        Me.txtTotalUnits.Size = New System.Drawing.Size(48, 20)
        Me.txtTotalUnits.TabIndex = 3
        Me.txtTotalUnits.Text = ""
        '
        'grpboxVegUptake
        '
        Me.grpboxVegUptake.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtVegUptakePct, Me.lblVegUptakePct, Me.btnVegUptakeNo, Me.btnVegUptakeYes})
        Me.grpboxVegUptake.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxVegUptake, "Vegetal uptake of nitrogen")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxVegUptake, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.grpboxVegUptake.Location = New System.Drawing.Point(416, 256)
        Me.grpboxVegUptake.Name = "grpboxVegUptake"
        Me.HelpProvider1.SetShowHelp(Me.grpboxVegUptake, True)
        Me.grpboxVegUptake.Size = New System.Drawing.Size(216, 96)
        Me.grpboxVegUptake.TabIndex = 15
        Me.grpboxVegUptake.TabStop = False
        Me.grpboxVegUptake.Text = "Are you considering vegetal uptake of nitrogen for this calculation?"
        '
        'txtVegUptakePct
        '
        Me.txtVegUptakePct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtVegUptakePct, "Vegetal uptake of nitrogen")
        Me.HelpProvider1.SetHelpNavigator(Me.txtVegUptakePct, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.txtVegUptakePct.Location = New System.Drawing.Point(128, 72)
        Me.txtVegUptakePct.MaxLength = 4
        Me.txtVegUptakePct.Name = "txtVegUptakePct"
        Me.txtVegUptakePct.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtVegUptakePct, True)
        Me.txtVegUptakePct.Size = New System.Drawing.Size(32, 20)
        Me.txtVegUptakePct.TabIndex = 3
        Me.txtVegUptakePct.Text = ""
        Me.txtVegUptakePct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVegUptakePct
        '
        Me.lblVegUptakePct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVegUptakePct.Location = New System.Drawing.Point(8, 72)
        Me.lblVegUptakePct.Name = "lblVegUptakePct"
        Me.lblVegUptakePct.Size = New System.Drawing.Size(120, 16)
        Me.lblVegUptakePct.TabIndex = 2
        Me.lblVegUptakePct.Text = "Vegetal uptake percent"
        '
        'btnVegUptakeNo
        '
        Me.btnVegUptakeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnVegUptakeNo, "Vegetal uptake of nitrogen")
        Me.HelpProvider1.SetHelpNavigator(Me.btnVegUptakeNo, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnVegUptakeNo.Location = New System.Drawing.Point(80, 40)
        Me.btnVegUptakeNo.Name = "btnVegUptakeNo"
        Me.HelpProvider1.SetShowHelp(Me.btnVegUptakeNo, True)
        Me.btnVegUptakeNo.Size = New System.Drawing.Size(56, 16)
        Me.btnVegUptakeNo.TabIndex = 1
        Me.btnVegUptakeNo.TabStop = True
        Me.btnVegUptakeNo.Text = "No"
        '
        'btnVegUptakeYes
        '
        Me.btnVegUptakeYes.Checked = True
        Me.btnVegUptakeYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnVegUptakeYes, "Vegetal uptake of nitrogen")
        Me.HelpProvider1.SetHelpNavigator(Me.btnVegUptakeYes, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnVegUptakeYes.Location = New System.Drawing.Point(16, 40)
        Me.btnVegUptakeYes.Name = "btnVegUptakeYes"
        Me.HelpProvider1.SetShowHelp(Me.btnVegUptakeYes, True)
        Me.btnVegUptakeYes.Size = New System.Drawing.Size(48, 16)
        Me.btnVegUptakeYes.TabIndex = 0
        Me.btnVegUptakeYes.TabStop = True
        Me.btnVegUptakeYes.Text = "Yes"
        '
        'grpboxSoils
        '
        Me.grpboxSoils.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSoilsB, Me.btnSoilsA})
        Me.grpboxSoils.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxSoils, "Hydrologic Soils Group")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxSoils, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.grpboxSoils, "")
        Me.grpboxSoils.Location = New System.Drawing.Point(288, 256)
        Me.grpboxSoils.Name = "grpboxSoils"
        Me.HelpProvider1.SetShowHelp(Me.grpboxSoils, True)
        Me.grpboxSoils.Size = New System.Drawing.Size(104, 96)
        Me.grpboxSoils.TabIndex = 14
        Me.grpboxSoils.TabStop = False
        Me.grpboxSoils.Text = "Hydrologic Soils Group"
        '
        'btnSoilsB
        '
        Me.btnSoilsB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnSoilsB, "Hydrologic Soils Group")
        Me.HelpProvider1.SetHelpNavigator(Me.btnSoilsB, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnSoilsB.Location = New System.Drawing.Point(16, 64)
        Me.btnSoilsB.Name = "btnSoilsB"
        Me.HelpProvider1.SetShowHelp(Me.btnSoilsB, True)
        Me.btnSoilsB.Size = New System.Drawing.Size(64, 16)
        Me.btnSoilsB.TabIndex = 1
        Me.btnSoilsB.TabStop = True
        Me.btnSoilsB.Text = "Type B"
        '
        'btnSoilsA
        '
        Me.btnSoilsA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnSoilsA, "Hydrologic Soils Group")
        Me.HelpProvider1.SetHelpNavigator(Me.btnSoilsA, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnSoilsA.Location = New System.Drawing.Point(16, 40)
        Me.btnSoilsA.Name = "btnSoilsA"
        Me.HelpProvider1.SetShowHelp(Me.btnSoilsA, True)
        Me.btnSoilsA.Size = New System.Drawing.Size(64, 16)
        Me.btnSoilsA.TabIndex = 0
        Me.btnSoilsA.TabStop = True
        Me.btnSoilsA.Text = "Type A"
        '
        'txtAvgNumberDaysUse
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtAvgNumberDaysUse, "Average number of days use")
        Me.HelpProvider1.SetHelpNavigator(Me.txtAvgNumberDaysUse, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtAvgNumberDaysUse, "")
        Me.txtAvgNumberDaysUse.Location = New System.Drawing.Point(592, 200)
        Me.txtAvgNumberDaysUse.MaxLength = 3
        Me.txtAvgNumberDaysUse.Name = "txtAvgNumberDaysUse"
        Me.txtAvgNumberDaysUse.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtAvgNumberDaysUse, True)
        Me.txtAvgNumberDaysUse.Size = New System.Drawing.Size(32, 20)
        Me.txtAvgNumberDaysUse.TabIndex = 8
        Me.txtAvgNumberDaysUse.Text = ""
        Me.txtAvgNumberDaysUse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAvgNitrateStandardToBeMet
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtAvgNitrateStandardToBeMet, "Average Nitrate-Nitrogen standard (PPM)")
        Me.HelpProvider1.SetHelpNavigator(Me.txtAvgNitrateStandardToBeMet, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtAvgNitrateStandardToBeMet, "")
        Me.txtAvgNitrateStandardToBeMet.Location = New System.Drawing.Point(352, 232)
        Me.txtAvgNitrateStandardToBeMet.MaxLength = 2
        Me.txtAvgNitrateStandardToBeMet.Name = "txtAvgNitrateStandardToBeMet"
        Me.HelpProvider1.SetShowHelp(Me.txtAvgNitrateStandardToBeMet, True)
        Me.txtAvgNitrateStandardToBeMet.Size = New System.Drawing.Size(24, 20)
        Me.txtAvgNitrateStandardToBeMet.TabIndex = 10
        Me.txtAvgNitrateStandardToBeMet.Text = "2"
        Me.txtAvgNitrateStandardToBeMet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAvgNitStdToBeMet
        '
        Me.lblAvgNitStdToBeMet.Location = New System.Drawing.Point(16, 232)
        Me.lblAvgNitStdToBeMet.Name = "lblAvgNitStdToBeMet"
        Me.lblAvgNitStdToBeMet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgNitStdToBeMet.Size = New System.Drawing.Size(272, 16)
        Me.lblAvgNitStdToBeMet.TabIndex = 9
        Me.lblAvgNitStdToBeMet.Text = "Average Total Nitrogen standard (PPM) to be met"
        '
        'txtTotAcreageForDilution
        '
        Me.txtTotAcreageForDilution.Enabled = False
        Me.HelpProvider1.SetHelpKeyword(Me.txtTotAcreageForDilution, "Total acreage available")
        Me.HelpProvider1.SetHelpNavigator(Me.txtTotAcreageForDilution, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtTotAcreageForDilution, "")
        Me.txtTotAcreageForDilution.Location = New System.Drawing.Point(584, 232)
        Me.txtTotAcreageForDilution.MaxLength = 10
        Me.txtTotAcreageForDilution.Name = "txtTotAcreageForDilution"
        Me.HelpProvider1.SetShowHelp(Me.txtTotAcreageForDilution, True)
        Me.txtTotAcreageForDilution.Size = New System.Drawing.Size(40, 20)
        Me.txtTotAcreageForDilution.TabIndex = 12
        Me.txtTotAcreageForDilution.Text = ""
        Me.txtTotAcreageForDilution.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotAcreageForDilution
        '
        Me.lblTotAcreageForDilution.Enabled = False
        Me.lblTotAcreageForDilution.Location = New System.Drawing.Point(400, 232)
        Me.lblTotAcreageForDilution.Name = "lblTotAcreageForDilution"
        Me.lblTotAcreageForDilution.Size = New System.Drawing.Size(184, 20)
        Me.lblTotAcreageForDilution.TabIndex = 11
        Me.lblTotAcreageForDilution.Text = "Total acreage available for dilution"
        Me.lblTotAcreageForDilution.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAssumedTotalNitrogenConcentration
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtAssumedTotalNitrogenConcentration, "Total nitrogen concentration")
        Me.HelpProvider1.SetHelpNavigator(Me.txtAssumedTotalNitrogenConcentration, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtAssumedTotalNitrogenConcentration, "")
        Me.txtAssumedTotalNitrogenConcentration.Location = New System.Drawing.Point(336, 200)
        Me.txtAssumedTotalNitrogenConcentration.MaxLength = 5
        Me.txtAssumedTotalNitrogenConcentration.Name = "txtAssumedTotalNitrogenConcentration"
        Me.HelpProvider1.SetShowHelp(Me.txtAssumedTotalNitrogenConcentration, True)
        Me.txtAssumedTotalNitrogenConcentration.Size = New System.Drawing.Size(40, 20)
        Me.txtAssumedTotalNitrogenConcentration.TabIndex = 6
        Me.txtAssumedTotalNitrogenConcentration.Text = "39.45"
        Me.txtAssumedTotalNitrogenConcentration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAssumedTotalNitrogenConcentration
        '
        Me.lblAssumedTotalNitrogenConcentration.Location = New System.Drawing.Point(16, 200)
        Me.lblAssumedTotalNitrogenConcentration.Name = "lblAssumedTotalNitrogenConcentration"
        Me.lblAssumedTotalNitrogenConcentration.Size = New System.Drawing.Size(320, 16)
        Me.lblAssumedTotalNitrogenConcentration.TabIndex = 5
        Me.lblAssumedTotalNitrogenConcentration.Text = "Assumed total nitrogen concentration in the wastewater (PPM)"
        '
        'lblAvgDaysUse
        '
        Me.lblAvgDaysUse.Location = New System.Drawing.Point(400, 200)
        Me.lblAvgDaysUse.Name = "lblAvgDaysUse"
        Me.lblAvgDaysUse.Size = New System.Drawing.Size(136, 21)
        Me.lblAvgDaysUse.TabIndex = 7
        Me.lblAvgDaysUse.Text = "Average # of days use per"
        Me.lblAvgDaysUse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpboxFlowByNumberOfPeople
        '
        Me.grpboxFlowByNumberOfPeople.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblGallonsPerPerson, Me.lblNumberOfPeople, Me.txtGallonsPerPerson, Me.txtNumberOfPeople})
        Me.grpboxFlowByNumberOfPeople.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxFlowByNumberOfPeople, "Wastewater Flow by Number of People")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxFlowByNumberOfPeople, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.grpboxFlowByNumberOfPeople.Location = New System.Drawing.Point(224, 56)
        Me.grpboxFlowByNumberOfPeople.Name = "grpboxFlowByNumberOfPeople"
        Me.HelpProvider1.SetShowHelp(Me.grpboxFlowByNumberOfPeople, True)
        Me.grpboxFlowByNumberOfPeople.Size = New System.Drawing.Size(184, 88)
        Me.grpboxFlowByNumberOfPeople.TabIndex = 2
        Me.grpboxFlowByNumberOfPeople.TabStop = False
        Me.grpboxFlowByNumberOfPeople.Text = "Wastewater Flow By Number of People"
        '
        'lblGallonsPerPerson
        '
        Me.lblGallonsPerPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGallonsPerPerson.Location = New System.Drawing.Point(8, 64)
        Me.lblGallonsPerPerson.Name = "lblGallonsPerPerson"
        Me.lblGallonsPerPerson.Size = New System.Drawing.Size(104, 16)
        Me.lblGallonsPerPerson.TabIndex = 2
        Me.lblGallonsPerPerson.Text = "Gallons per person"
        '
        'lblNumberOfPeople
        '
        Me.lblNumberOfPeople.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfPeople.Location = New System.Drawing.Point(8, 40)
        Me.lblNumberOfPeople.Name = "lblNumberOfPeople"
        Me.lblNumberOfPeople.Size = New System.Drawing.Size(96, 16)
        Me.lblNumberOfPeople.TabIndex = 0
        Me.lblNumberOfPeople.Text = "Number of people"
        '
        'txtGallonsPerPerson
        '
        Me.txtGallonsPerPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtGallonsPerPerson, "Wastewater Flow by Number of People")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGallonsPerPerson, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtGallonsPerPerson, "")
        Me.txtGallonsPerPerson.Location = New System.Drawing.Point(128, 64)
        Me.txtGallonsPerPerson.MaxLength = 10
        Me.txtGallonsPerPerson.Name = "txtGallonsPerPerson"
        Me.HelpProvider1.SetShowHelp(Me.txtGallonsPerPerson, True)
        Me.txtGallonsPerPerson.Size = New System.Drawing.Size(48, 20)
        Me.txtGallonsPerPerson.TabIndex = 3
        Me.txtGallonsPerPerson.Text = ""
        '
        'txtNumberOfPeople
        '
        Me.txtNumberOfPeople.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtNumberOfPeople, "Wastewater Flow by Number of People")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNumberOfPeople, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtNumberOfPeople, "")
        Me.txtNumberOfPeople.Location = New System.Drawing.Point(128, 40)
        Me.txtNumberOfPeople.MaxLength = 5
        Me.txtNumberOfPeople.Name = "txtNumberOfPeople"
        Me.HelpProvider1.SetShowHelp(Me.txtNumberOfPeople, True)
        Me.txtNumberOfPeople.Size = New System.Drawing.Size(48, 20)
        Me.txtNumberOfPeople.TabIndex = 1
        Me.txtNumberOfPeople.Text = ""
        '
        'grpboxFlowBySquareFeet
        '
        Me.grpboxFlowBySquareFeet.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTotalSqFt, Me.lblGallonsPerSqFT, Me.txtGallonsPerSqFt, Me.txtTotalSqFt})
        Me.grpboxFlowBySquareFeet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxFlowBySquareFeet, "Wastewater Flow by Square Feet of Floor Area")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxFlowBySquareFeet, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.grpboxFlowBySquareFeet, "")
        Me.grpboxFlowBySquareFeet.Location = New System.Drawing.Point(8, 56)
        Me.grpboxFlowBySquareFeet.Name = "grpboxFlowBySquareFeet"
        Me.HelpProvider1.SetShowHelp(Me.grpboxFlowBySquareFeet, True)
        Me.grpboxFlowBySquareFeet.Size = New System.Drawing.Size(208, 88)
        Me.grpboxFlowBySquareFeet.TabIndex = 1
        Me.grpboxFlowBySquareFeet.TabStop = False
        Me.grpboxFlowBySquareFeet.Text = "Wastewater Flow by Square Feet of Floor Area"
        '
        'lblTotalSqFt
        '
        Me.lblTotalSqFt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSqFt.Location = New System.Drawing.Point(8, 40)
        Me.lblTotalSqFt.Name = "lblTotalSqFt"
        Me.lblTotalSqFt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalSqFt.Size = New System.Drawing.Size(96, 16)
        Me.lblTotalSqFt.TabIndex = 0
        Me.lblTotalSqFt.Text = "Total square feet"
        '
        'lblGallonsPerSqFT
        '
        Me.lblGallonsPerSqFT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGallonsPerSqFT.Location = New System.Drawing.Point(8, 64)
        Me.lblGallonsPerSqFT.Name = "lblGallonsPerSqFT"
        Me.lblGallonsPerSqFT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGallonsPerSqFT.Size = New System.Drawing.Size(128, 16)
        Me.lblGallonsPerSqFT.TabIndex = 2
        Me.lblGallonsPerSqFT.Text = "Gallons per square foot"
        '
        'txtGallonsPerSqFt
        '
        Me.txtGallonsPerSqFt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtGallonsPerSqFt, "Wastewater Flow by Square Feet of Floor Area")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGallonsPerSqFt, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtGallonsPerSqFt, "")
        Me.txtGallonsPerSqFt.Location = New System.Drawing.Point(144, 64)
        Me.txtGallonsPerSqFt.MaxLength = 10
        Me.txtGallonsPerSqFt.Name = "txtGallonsPerSqFt"
        Me.HelpProvider1.SetShowHelp(Me.txtGallonsPerSqFt, True)
        Me.txtGallonsPerSqFt.Size = New System.Drawing.Size(56, 20)
        Me.txtGallonsPerSqFt.TabIndex = 3
        Me.txtGallonsPerSqFt.Text = ""
        '
        'txtTotalSqFt
        '
        Me.txtTotalSqFt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtTotalSqFt, "Wastewater Flow by Square Feet of Floor Area")
        Me.HelpProvider1.SetHelpNavigator(Me.txtTotalSqFt, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtTotalSqFt, "")
        Me.txtTotalSqFt.Location = New System.Drawing.Point(144, 40)
        Me.txtTotalSqFt.MaxLength = 10
        Me.txtTotalSqFt.Name = "txtTotalSqFt"
        Me.HelpProvider1.SetShowHelp(Me.txtTotalSqFt, True)
        Me.txtTotalSqFt.Size = New System.Drawing.Size(56, 20)
        Me.txtTotalSqFt.TabIndex = 1
        Me.txtTotalSqFt.Text = ""
        '
        'grpboxSepticSystemType
        '
        Me.grpboxSepticSystemType.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAcceptedNitrateReductionPct, Me.txtAcceptedPctNitrateReduction, Me.cmbSystemType})
        Me.grpboxSepticSystemType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxSepticSystemType, "Septic System Types")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxSepticSystemType, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.grpboxSepticSystemType, "")
        Me.grpboxSepticSystemType.Location = New System.Drawing.Point(8, 256)
        Me.grpboxSepticSystemType.Name = "grpboxSepticSystemType"
        Me.HelpProvider1.SetShowHelp(Me.grpboxSepticSystemType, True)
        Me.grpboxSepticSystemType.Size = New System.Drawing.Size(256, 96)
        Me.grpboxSepticSystemType.TabIndex = 13
        Me.grpboxSepticSystemType.TabStop = False
        Me.grpboxSepticSystemType.Text = "Septic System Type"
        '
        'lblAcceptedNitrateReductionPct
        '
        Me.lblAcceptedNitrateReductionPct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcceptedNitrateReductionPct.Location = New System.Drawing.Point(8, 56)
        Me.lblAcceptedNitrateReductionPct.Name = "lblAcceptedNitrateReductionPct"
        Me.lblAcceptedNitrateReductionPct.Size = New System.Drawing.Size(184, 32)
        Me.lblAcceptedNitrateReductionPct.TabIndex = 1
        Me.lblAcceptedNitrateReductionPct.Text = "Accepted percent total nitrogen reduction of system design (0-100)"
        '
        'txtAcceptedPctNitrateReduction
        '
        Me.txtAcceptedPctNitrateReduction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtAcceptedPctNitrateReduction, "Septic System Types")
        Me.HelpProvider1.SetHelpNavigator(Me.txtAcceptedPctNitrateReduction, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtAcceptedPctNitrateReduction, "")
        Me.txtAcceptedPctNitrateReduction.Location = New System.Drawing.Point(200, 64)
        Me.txtAcceptedPctNitrateReduction.MaxLength = 6
        Me.txtAcceptedPctNitrateReduction.Name = "txtAcceptedPctNitrateReduction"
        Me.HelpProvider1.SetShowHelp(Me.txtAcceptedPctNitrateReduction, True)
        Me.txtAcceptedPctNitrateReduction.Size = New System.Drawing.Size(40, 20)
        Me.txtAcceptedPctNitrateReduction.TabIndex = 2
        Me.txtAcceptedPctNitrateReduction.Text = ""
        Me.txtAcceptedPctNitrateReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbSystemType
        '
        Me.cmbSystemType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.cmbSystemType, "Septic System Types")
        Me.HelpProvider1.SetHelpNavigator(Me.cmbSystemType, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.cmbSystemType, "")
        Me.cmbSystemType.Items.AddRange(New Object() {"Amphidrome", "AshcoRFSIII", "BioBarrier", "BioClere", "Busse GT", "FAST", "HOOT ANR", "On-Site Package Treatment Plant", "Pressure Dosing", "SeptiTech", "Standard"})
        Me.cmbSystemType.Location = New System.Drawing.Point(8, 24)
        Me.cmbSystemType.MaxDropDownItems = 10
        Me.cmbSystemType.Name = "cmbSystemType"
        Me.HelpProvider1.SetShowHelp(Me.cmbSystemType, True)
        Me.cmbSystemType.Size = New System.Drawing.Size(192, 21)
        Me.cmbSystemType.TabIndex = 0
        '
        'grpboxDesiredTask
        '
        Me.grpboxDesiredTask.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnMaximumFlow, Me.btnMaximumFloorArea, Me.btnRequiredAcreage, Me.btnNitrateNitrogenConcentration, Me.btnMaximumNumberOfPeople})
        Me.grpboxDesiredTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.grpboxDesiredTask, "Desired Task")
        Me.HelpProvider1.SetHelpNavigator(Me.grpboxDesiredTask, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.grpboxDesiredTask, "")
        Me.grpboxDesiredTask.Location = New System.Drawing.Point(8, 8)
        Me.grpboxDesiredTask.Name = "grpboxDesiredTask"
        Me.HelpProvider1.SetShowHelp(Me.grpboxDesiredTask, True)
        Me.grpboxDesiredTask.Size = New System.Drawing.Size(624, 40)
        Me.grpboxDesiredTask.TabIndex = 0
        Me.grpboxDesiredTask.TabStop = False
        Me.grpboxDesiredTask.Text = "Desired Task"
        '
        'btnMaximumFlow
        '
        Me.btnMaximumFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnMaximumFlow, "Maximum Flow Requirements")
        Me.HelpProvider1.SetHelpNavigator(Me.btnMaximumFlow, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnMaximumFlow.Location = New System.Drawing.Point(536, 16)
        Me.btnMaximumFlow.Name = "btnMaximumFlow"
        Me.HelpProvider1.SetShowHelp(Me.btnMaximumFlow, True)
        Me.btnMaximumFlow.Size = New System.Drawing.Size(72, 16)
        Me.btnMaximumFlow.TabIndex = 4
        Me.btnMaximumFlow.TabStop = True
        Me.btnMaximumFlow.Text = "Max Flow"
        '
        'btnMaximumFloorArea
        '
        Me.btnMaximumFloorArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnMaximumFloorArea, "Maximum Floor Area Requirements")
        Me.HelpProvider1.SetHelpNavigator(Me.btnMaximumFloorArea, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnMaximumFloorArea.Location = New System.Drawing.Point(312, 16)
        Me.btnMaximumFloorArea.Name = "btnMaximumFloorArea"
        Me.HelpProvider1.SetShowHelp(Me.btnMaximumFloorArea, True)
        Me.btnMaximumFloorArea.Size = New System.Drawing.Size(104, 16)
        Me.btnMaximumFloorArea.TabIndex = 2
        Me.btnMaximumFloorArea.TabStop = True
        Me.btnMaximumFloorArea.Text = "Max Floor Area"
        '
        'btnRequiredAcreage
        '
        Me.btnRequiredAcreage.Checked = True
        Me.btnRequiredAcreage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnRequiredAcreage, "Required Acreage Requirements")
        Me.HelpProvider1.SetHelpNavigator(Me.btnRequiredAcreage, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnRequiredAcreage.Location = New System.Drawing.Point(8, 16)
        Me.btnRequiredAcreage.Name = "btnRequiredAcreage"
        Me.HelpProvider1.SetShowHelp(Me.btnRequiredAcreage, True)
        Me.btnRequiredAcreage.Size = New System.Drawing.Size(120, 16)
        Me.btnRequiredAcreage.TabIndex = 0
        Me.btnRequiredAcreage.TabStop = True
        Me.btnRequiredAcreage.Text = "Required Acreage"
        '
        'btnNitrateNitrogenConcentration
        '
        Me.btnNitrateNitrogenConcentration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnNitrateNitrogenConcentration, "Nitrate-Nitrogen Concentration Requirements")
        Me.HelpProvider1.SetHelpNavigator(Me.btnNitrateNitrogenConcentration, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnNitrateNitrogenConcentration.Location = New System.Drawing.Point(136, 16)
        Me.btnNitrateNitrogenConcentration.Name = "btnNitrateNitrogenConcentration"
        Me.HelpProvider1.SetShowHelp(Me.btnNitrateNitrogenConcentration, True)
        Me.btnNitrateNitrogenConcentration.Size = New System.Drawing.Size(168, 16)
        Me.btnNitrateNitrogenConcentration.TabIndex = 1
        Me.btnNitrateNitrogenConcentration.TabStop = True
        Me.btnNitrateNitrogenConcentration.Text = "Total Nitrogen Concentration"
        '
        'btnMaximumNumberOfPeople
        '
        Me.btnMaximumNumberOfPeople.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.btnMaximumNumberOfPeople, "Maximum Number of People Requirements")
        Me.HelpProvider1.SetHelpNavigator(Me.btnMaximumNumberOfPeople, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnMaximumNumberOfPeople.Location = New System.Drawing.Point(424, 16)
        Me.btnMaximumNumberOfPeople.Name = "btnMaximumNumberOfPeople"
        Me.HelpProvider1.SetShowHelp(Me.btnMaximumNumberOfPeople, True)
        Me.btnMaximumNumberOfPeople.Size = New System.Drawing.Size(104, 16)
        Me.btnMaximumNumberOfPeople.TabIndex = 3
        Me.btnMaximumNumberOfPeople.TabStop = True
        Me.btnMaximumNumberOfPeople.Text = "Max # of People"
        '
        'tabApplicantInfo
        '
        Me.tabApplicantInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtNotes, Me.lblNotes, Me.txtLot, Me.lblLot, Me.lblBlock, Me.lblTown, Me.lblAppName, Me.lblAppNumber, Me.txtBlock, Me.txtTown, Me.txtAppName, Me.txtAppNumber})
        Me.tabApplicantInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabApplicantInfo.Name = "tabApplicantInfo"
        Me.tabApplicantInfo.Size = New System.Drawing.Size(640, 358)
        Me.tabApplicantInfo.TabIndex = 1
        Me.tabApplicantInfo.Text = "Applicant Info"
        '
        'txtNotes
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtNotes, "Notes")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNotes, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtNotes, "")
        Me.txtNotes.Location = New System.Drawing.Point(144, 192)
        Me.txtNotes.MaxLength = 400
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.HelpProvider1.SetShowHelp(Me.txtNotes, True)
        Me.txtNotes.Size = New System.Drawing.Size(432, 88)
        Me.txtNotes.TabIndex = 11
        Me.txtNotes.Text = ""
        '
        'lblNotes
        '
        Me.lblNotes.Location = New System.Drawing.Point(16, 192)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(100, 16)
        Me.lblNotes.TabIndex = 10
        Me.lblNotes.Text = "Note(s)"
        '
        'txtLot
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtLot, "Lot")
        Me.HelpProvider1.SetHelpNavigator(Me.txtLot, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtLot, "")
        Me.txtLot.Location = New System.Drawing.Point(144, 160)
        Me.txtLot.Name = "txtLot"
        Me.HelpProvider1.SetShowHelp(Me.txtLot, True)
        Me.txtLot.Size = New System.Drawing.Size(144, 20)
        Me.txtLot.TabIndex = 9
        Me.txtLot.Text = ""
        '
        'lblLot
        '
        Me.lblLot.Location = New System.Drawing.Point(16, 160)
        Me.lblLot.Name = "lblLot"
        Me.lblLot.Size = New System.Drawing.Size(112, 16)
        Me.lblLot.TabIndex = 8
        Me.lblLot.Text = "Lot(s)"
        '
        'lblBlock
        '
        Me.lblBlock.Location = New System.Drawing.Point(16, 128)
        Me.lblBlock.Name = "lblBlock"
        Me.lblBlock.Size = New System.Drawing.Size(112, 16)
        Me.lblBlock.TabIndex = 6
        Me.lblBlock.Text = "Block(s)"
        '
        'lblTown
        '
        Me.lblTown.Location = New System.Drawing.Point(16, 96)
        Me.lblTown.Name = "lblTown"
        Me.lblTown.Size = New System.Drawing.Size(112, 16)
        Me.lblTown.TabIndex = 4
        Me.lblTown.Text = "Municipality"
        '
        'lblAppName
        '
        Me.lblAppName.Location = New System.Drawing.Point(16, 64)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(112, 16)
        Me.lblAppName.TabIndex = 2
        Me.lblAppName.Text = "App. Name"
        '
        'lblAppNumber
        '
        Me.lblAppNumber.Location = New System.Drawing.Point(16, 32)
        Me.lblAppNumber.Name = "lblAppNumber"
        Me.lblAppNumber.Size = New System.Drawing.Size(112, 16)
        Me.lblAppNumber.TabIndex = 0
        Me.lblAppNumber.Text = "App. Number"
        '
        'txtBlock
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtBlock, "Block")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBlock, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtBlock, "")
        Me.txtBlock.Location = New System.Drawing.Point(144, 128)
        Me.txtBlock.Name = "txtBlock"
        Me.HelpProvider1.SetShowHelp(Me.txtBlock, True)
        Me.txtBlock.Size = New System.Drawing.Size(144, 20)
        Me.txtBlock.TabIndex = 7
        Me.txtBlock.Text = ""
        '
        'txtTown
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtTown, "Municipality")
        Me.HelpProvider1.SetHelpNavigator(Me.txtTown, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtTown, "")
        Me.txtTown.Location = New System.Drawing.Point(144, 96)
        Me.txtTown.Name = "txtTown"
        Me.HelpProvider1.SetShowHelp(Me.txtTown, True)
        Me.txtTown.Size = New System.Drawing.Size(144, 20)
        Me.txtTown.TabIndex = 5
        Me.txtTown.Text = ""
        '
        'txtAppName
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtAppName, "Applicant Name")
        Me.HelpProvider1.SetHelpNavigator(Me.txtAppName, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtAppName, "")
        Me.txtAppName.Location = New System.Drawing.Point(144, 64)
        Me.txtAppName.Name = "txtAppName"
        Me.HelpProvider1.SetShowHelp(Me.txtAppName, True)
        Me.txtAppName.Size = New System.Drawing.Size(144, 20)
        Me.txtAppName.TabIndex = 3
        Me.txtAppName.Text = ""
        '
        'txtAppNumber
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtAppNumber, "Application Number")
        Me.HelpProvider1.SetHelpNavigator(Me.txtAppNumber, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.txtAppNumber, "")
        Me.txtAppNumber.Location = New System.Drawing.Point(144, 32)
        Me.txtAppNumber.Name = "txtAppNumber"
        Me.HelpProvider1.SetShowHelp(Me.txtAppNumber, True)
        Me.txtAppNumber.Size = New System.Drawing.Size(144, 20)
        Me.txtAppNumber.TabIndex = 1
        Me.txtAppNumber.Text = ""
        '
        'cmdCalculate
        '
        Me.cmdCalculate.Enabled = False
        Me.HelpProvider1.SetHelpKeyword(Me.cmdCalculate, "Calculate")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdCalculate, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider1.SetHelpString(Me.cmdCalculate, "")
        Me.cmdCalculate.Location = New System.Drawing.Point(24, 424)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.HelpProvider1.SetShowHelp(Me.cmdCalculate, True)
        Me.cmdCalculate.Size = New System.Drawing.Size(96, 32)
        Me.cmdCalculate.TabIndex = 1
        Me.cmdCalculate.Text = "&Calculate"
        '
        'btnAbout
        '
        Me.HelpProvider1.SetHelpNavigator(Me.btnAbout, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me.btnAbout, "")
        Me.btnAbout.Location = New System.Drawing.Point(576, 424)
        Me.btnAbout.Name = "btnAbout"
        Me.HelpProvider1.SetShowHelp(Me.btnAbout, True)
        Me.btnAbout.Size = New System.Drawing.Size(64, 32)
        Me.btnAbout.TabIndex = 5
        Me.btnAbout.Text = "&About..."
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "SDM Help.chm"
        '
        'btnHelp
        '
        Me.HelpProvider1.SetHelpNavigator(Me.btnHelp, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.btnHelp.Location = New System.Drawing.Point(512, 424)
        Me.btnHelp.Name = "btnHelp"
        Me.HelpProvider1.SetShowHelp(Me.btnHelp, True)
        Me.btnHelp.Size = New System.Drawing.Size(56, 32)
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "&Help"
        '
        'btnResults
        '
        Me.btnResults.Enabled = False
        Me.HelpProvider1.SetHelpKeyword(Me.btnResults, "View Previous Results...")
        Me.HelpProvider1.SetHelpNavigator(Me.btnResults, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnResults.Location = New System.Drawing.Point(128, 424)
        Me.btnResults.Name = "btnResults"
        Me.HelpProvider1.SetShowHelp(Me.btnResults, True)
        Me.btnResults.Size = New System.Drawing.Size(88, 32)
        Me.btnResults.TabIndex = 2
        Me.btnResults.Text = " View Previous &Results..."
        '
        'btnNewCalc
        '
        Me.HelpProvider1.SetHelpKeyword(Me.btnNewCalc, "Begin New Calculation...")
        Me.HelpProvider1.SetHelpNavigator(Me.btnNewCalc, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnNewCalc.Location = New System.Drawing.Point(224, 424)
        Me.btnNewCalc.Name = "btnNewCalc"
        Me.HelpProvider1.SetShowHelp(Me.btnNewCalc, True)
        Me.btnNewCalc.Size = New System.Drawing.Size(88, 32)
        Me.btnNewCalc.TabIndex = 3
        Me.btnNewCalc.Text = "Begin New Calculation..."
        '
        'frmSepticMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(664, 463)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNewCalc, Me.btnResults, Me.btnHelp, Me.btnAbout, Me.cmdCalculate, Me.tabcontrolpage, Me.lblSepticDilutionModel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MaximizeBox = False
        Me.Name = "frmSepticMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Jersey Zalrevo Commission"
        Me.tabcontrolpage.ResumeLayout(False)
        Me.tabStartHere.ResumeLayout(False)
        Me.grpboxResidentialFlow.ResumeLayout(False)
        Me.grpboxGenericFlow.ResumeLayout(False)
        Me.grpboxVegUptake.ResumeLayout(False)
        Me.grpboxSoils.ResumeLayout(False)
        Me.grpboxFlowByNumberOfPeople.ResumeLayout(False)
        Me.grpboxFlowBySquareFeet.ResumeLayout(False)
        Me.grpboxSepticSystemType.ResumeLayout(False)
        Me.grpboxDesiredTask.ResumeLayout(False)
        Me.tabApplicantInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
