' Displays a septic calculation result next to the details of an application. The full constructor
' builds the designer controls and runs InitProgram. It then stores the septic system, task, unit
' type and application number in private fields and appends each supplied text to its matching
' label. A non-empty application number turns on the Save menu and calls OpenEnableDisable. The
' form also holds printing and print preview components, and it declares the kernel32 INI-string
' reader next to fields for an INI file path and a document path.
Imports System.Drawing.Printing
Partial Public Class frmSepticCalculationResult
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Public Sub New(ByVal desiredTaskValue As String, ByVal septicsystemValue As SepticSystem, ByVal unittypeValue As String, ByVal appNumberValue As String, ByVal appNameValue As String, ByVal townNameValue As String, ByVal blockValue As String, ByVal lotValue As String, ByVal notesValue As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' InitProgram runs after InitializeComponent, so every control already exists. It runs
        ' before the assignments below, so objSepticSystem, desiredTask, unittype and appnum are
        ' still Nothing while it executes.
        Call InitProgram()
        'Add any initialization after the InitializeComponent() call

        objSepticSystem = septicsystemValue
        desiredTask = desiredTaskValue
        unittype = unittypeValue
        appnum = appNumberValue
        ' VB string comparison treats Nothing as equal to "", so both a missing and an empty
        ' application number leave Save in its designer state and skip OpenEnableDisable.
        If appnum <> "" Then
            mnuSave.Enabled = True
            Call OpenEnableDisable()
        End If
        ' Each label keeps its designer caption as a prefix and gets the value appended to it. A
        ' Nothing value concatenates as empty, so the label then shows only its caption.
        lblAppNumber.Text = lblAppNumber.Text & appNumberValue
        lblAppName.Text = lblAppName.Text & appNameValue
        lblTown.Text = lblTown.Text & townNameValue
        lblBlock.Text = lblBlock.Text & blockValue
        lblLots.Text = lblLots.Text & lotValue
        lblNotes.Text = lblNotes.Text & notesValue

    End Sub

    ''' <summary>
    ''' This parameterless constructor skips InitProgram and the field assignments, so every field
    ''' stays Nothing and the labels show only their captions.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call. When disposing is
        ' False, only the base class cleanup runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the form's handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents lblAppNumber As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents mnuIndex As System.Windows.Forms.MenuItem
    Friend WithEvents lblTown As System.Windows.Forms.Label
    Friend WithEvents lblBlock As System.Windows.Forms.Label
    Friend WithEvents lblLots As System.Windows.Forms.Label
    Friend WithEvents mnuContents As System.Windows.Forms.MenuItem
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents lblAf As System.Windows.Forms.Label
    Friend WithEvents lblLf As System.Windows.Forms.Label
    Friend WithEvents lblDf As System.Windows.Forms.Label
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents lblNo3N As System.Windows.Forms.Label
    Friend WithEvents lblAt As System.Windows.Forms.Label
    Friend WithEvents lblAssumptions As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblFinalResult As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine1 As System.Windows.Forms.Label
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents lblAssumptionsLine2 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine3 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine5 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine7 As System.Windows.Forms.Label
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents lblAssumptionsLine8 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine9 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine4 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine14 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine6 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine10 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine11 As System.Windows.Forms.Label
    Friend WithEvents lblAssumptionsLine13 As System.Windows.Forms.Label
    Friend WithEvents lblF As System.Windows.Forms.Label
    Friend WithEvents lblDo As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents lblAssumptionsLine12 As System.Windows.Forms.Label
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
#End Region
    ''' <summary>
    ''' This is the ANSI entry point. lnReturnedString must already be a string of at least nSize
    ''' characters, because Windows writes the result into that buffer. The return value is the
    ''' number of characters copied, not counting the terminating null, and the caller must trim the
    ''' buffer to that length.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lnReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    Private m_strINIFile As String
    Private m_strDocPath As String
    ''' <summary>
    ''' Set only by the full constructor, from the value passed by the caller.
    ''' </summary>
    Private objSepticSystem As SepticSystem
    Private desiredTask As String
    Private unittype As String
    Private appnum As String
End Class
