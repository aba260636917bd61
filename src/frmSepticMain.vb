' Declares the main septic dilution model window as a Windows Forms form: the controls it holds, a
' few private fields that keep state between its handlers, and a Win32 import for reading values
' from INI-style profile files. The controls cover applicant details, flow inputs by dwelling
' units, people, floor area or units times gallons, soil and vegetation-uptake choices, nitrogen
' concentration inputs, and buttons that start a calculation, show results or help. The alias lets
' Microsoft.VisualBasic members be reached through the prefix VB.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class frmSepticMain
    Inherits System.Windows.Forms.Form

#Region " Windows Forms Designer generated code "

    ''' <summary>
    ''' Each control is declared WithEvents, so methods with Handles clauses on these fields follow
    ''' the field: assigning a new control moves the handlers to it, and setting the field to
    ''' Nothing detaches them.
    ''' </summary>
    Friend WithEvents txtUnitType As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitType As System.Windows.Forms.Label
    Friend WithEvents lblSepticDilutionModel As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalUnits As System.Windows.Forms.TextBox
    Friend WithEvents txtGallonsPerUnit As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalUnits As System.Windows.Forms.Label
    Friend WithEvents lblGallonsPerUnit As System.Windows.Forms.Label
    Friend WithEvents grpboxGenericFlow As System.Windows.Forms.GroupBox
    Friend WithEvents grpboxResidentialFlow As System.Windows.Forms.GroupBox
    Friend WithEvents txtAvgNumberDaysUse As System.Windows.Forms.TextBox
    Friend WithEvents btnMaximumFlow As System.Windows.Forms.RadioButton
    Friend WithEvents lblNumberofDwellingUnits As System.Windows.Forms.Label
    Friend WithEvents btnResidentialFlowNo As System.Windows.Forms.RadioButton
    Friend WithEvents txtLot As System.Windows.Forms.TextBox
    Friend WithEvents btnResidentialFlowYes As System.Windows.Forms.RadioButton
    Friend WithEvents txtNumberofDwellingUnits As System.Windows.Forms.TextBox
    Friend WithEvents lblResidentialFlow As System.Windows.Forms.Label
    Friend WithEvents lblLot As System.Windows.Forms.Label
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents txtBlock As System.Windows.Forms.TextBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnResults As System.Windows.Forms.Button
    Friend WithEvents txtTown As System.Windows.Forms.TextBox
    Friend WithEvents btnMaximumNumberOfPeople As System.Windows.Forms.RadioButton
    Friend WithEvents lblAppNumber As System.Windows.Forms.Label
    Friend WithEvents txtNumberOfPeople As System.Windows.Forms.TextBox
    Friend WithEvents txtAppName As System.Windows.Forms.TextBox
    Friend WithEvents btnNewCalc As System.Windows.Forms.Button
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents lblAvgDaysUse As System.Windows.Forms.Label
    Friend WithEvents txtAppNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblBlock As System.Windows.Forms.Label
    Friend WithEvents cmbAvgNumDaysUse As System.Windows.Forms.ComboBox
    Friend WithEvents lblTown As System.Windows.Forms.Label
    Friend WithEvents tabApplicantInfo As System.Windows.Forms.TabPage
    Friend WithEvents txtAssumedTotalNitrogenConcentration As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalSqFt As System.Windows.Forms.Label
    Friend WithEvents txtTotalSqFt As System.Windows.Forms.TextBox
    Friend WithEvents lblTotAcreageForDilution As System.Windows.Forms.Label
    Friend WithEvents cmbSystemType As System.Windows.Forms.ComboBox
    Friend WithEvents grpboxSepticSystemType As System.Windows.Forms.GroupBox
    Friend WithEvents grpboxDesiredTask As System.Windows.Forms.GroupBox
    Friend WithEvents btnVegUptakeNo As System.Windows.Forms.RadioButton
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents grpboxFlowBySquareFeet As System.Windows.Forms.GroupBox
    Friend WithEvents grpboxFlowByNumberOfPeople As System.Windows.Forms.GroupBox
    Friend WithEvents lblNumberOfPeople As System.Windows.Forms.Label
    Friend WithEvents lblGallonsPerSqFT As System.Windows.Forms.Label
    Friend WithEvents lblAssumedTotalNitrogenConcentration As System.Windows.Forms.Label
    Friend WithEvents lblAcceptedNitrateReductionPct As System.Windows.Forms.Label
    Friend WithEvents lblGallonsPerPerson As System.Windows.Forms.Label
    ''' <summary>
    ''' HelpProvider1 supplies help text or help-file topics for controls it has been configured on,
    ''' shown when the user presses F1 on them.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents grpboxVegUptake As System.Windows.Forms.GroupBox
    Friend WithEvents btnVegUptakeYes As System.Windows.Forms.RadioButton
    Friend WithEvents lblAvgNitStdToBeMet As System.Windows.Forms.Label
    Friend WithEvents btnMaximumFloorArea As System.Windows.Forms.RadioButton
    Friend WithEvents btnRequiredAcreage As System.Windows.Forms.RadioButton
    Friend WithEvents btnNitrateNitrogenConcentration As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Unlike the other controls, btnSoilsA is Public, so code outside this assembly that holds a
    ''' reference to the form can read or change it.
    ''' </summary>
    Public WithEvents btnSoilsA As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCalculate As System.Windows.Forms.Button
    Friend WithEvents txtVegUptakePct As System.Windows.Forms.TextBox
    Friend WithEvents txtAvgNitrateStandardToBeMet As System.Windows.Forms.TextBox
    Friend WithEvents btnSoilsB As System.Windows.Forms.RadioButton
    Friend WithEvents txtTotAcreageForDilution As System.Windows.Forms.TextBox
    Friend WithEvents txtGallonsPerPerson As System.Windows.Forms.TextBox
    Friend WithEvents txtGallonsPerSqFt As System.Windows.Forms.TextBox
    Friend WithEvents grpboxSoils As System.Windows.Forms.GroupBox
    Friend WithEvents txtAcceptedPctNitrateReduction As System.Windows.Forms.TextBox
    Friend WithEvents lblVegUptakePct As System.Windows.Forms.Label
    Friend WithEvents tabcontrolpage As System.Windows.Forms.TabControl
    Friend WithEvents tabStartHere As System.Windows.Forms.TabPage
    Private components As System.ComponentModel.IContainer
#End Region

#Region " Defined Variables "
    ''' <summary>
    ''' These fields start with language defaults until code assigns them: the Strings are Nothing,
    ''' fdArea is 0 and nonNumber is False, so code that reads them early must allow for those
    ''' values.
    ''' </summary>
    Private m_strINIFile As String
    Private m_strDocPath As String
    Private desiredTask As String
    ''' <summary>
    ''' fdArea is a Single, which keeps only about seven significant digits; an area such as
    ''' 1234567.89 is stored as 1234567.875 and normally shows as 1234568.
    ''' </summary>
    Private fdArea As Single
    Private nonNumber As Boolean
#End Region

#Region " Defined Constants "

    ' not currently used

#End Region

    ''' <summary>
    ''' Binds to the ANSI entry point. Win32 looks up key lpKeyName under section lpApplicationName
    ''' in file lpFileName and copies its value into lnReturnedString, writing at most nSize
    ''' characters including the terminating null. It returns the count copied without the null, and
    ''' copies lpDefault when the key is absent. Callers must pass a buffer already at least nSize
    ''' characters long, for example Space(255) with nSize 255, and keep only the first
    ''' returned-count characters. It is Public, so other code can call it through the class name.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias _
    "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpDefault As String, _
    ByVal lnReturnedString As String, ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer

End Class
