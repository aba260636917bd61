Partial Public Class frmSepticCalculationResult
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSepticCalculationResult))
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblAf = New System.Windows.Forms.Label
        Me.lblLf = New System.Windows.Forms.Label
        Me.lblDf = New System.Windows.Forms.Label
        Me.lblNo3N = New System.Windows.Forms.Label
        Me.lblAssumptions = New System.Windows.Forms.Label
        Me.lblFinalResult = New System.Windows.Forms.Label
        Me.lblAt = New System.Windows.Forms.Label
        Me.lblAppNumber = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblAppName = New System.Windows.Forms.Label
        Me.lblBlock = New System.Windows.Forms.Label
        Me.lblTown = New System.Windows.Forms.Label
        Me.lblLots = New System.Windows.Forms.Label
        Me.lblAssumptionsLine1 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine2 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine3 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine4 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine5 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine6 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine7 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine8 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine9 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine10 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine11 = New System.Windows.Forms.Label
        Me.lblF = New System.Windows.Forms.Label
        Me.lblDo = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuPrintPreview = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuContents = New System.Windows.Forms.MenuItem
        Me.mnuIndex = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.lblAssumptionsLine12 = New System.Windows.Forms.Label
        Me.lblAssumptionsLine13 = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.lblAssumptionsLine14 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(144, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(248, 32)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Septic Dilution Calculation"
        '
        'lblAf
        '
        Me.lblAf.Location = New System.Drawing.Point(16, 288)
        Me.lblAf.Name = "lblAf"
        Me.lblAf.Size = New System.Drawing.Size(536, 40)
        Me.lblAf.TabIndex = 1
        Me.lblAf.Text = "AF"
        '
        'lblLf
        '
        Me.lblLf.Location = New System.Drawing.Point(16, 352)
        Me.lblLf.Name = "lblLf"
        Me.lblLf.Size = New System.Drawing.Size(536, 40)
        Me.lblLf.TabIndex = 2
        Me.lblLf.Text = "Lf"
        '
        'lblDf
        '
        Me.lblDf.Location = New System.Drawing.Point(16, 448)
        Me.lblDf.Name = "lblDf"
        Me.lblDf.Size = New System.Drawing.Size(536, 40)
        Me.lblDf.TabIndex = 3
        Me.lblDf.Text = "Df"
        '
        'lblNo3N
        '
        Me.lblNo3N.Location = New System.Drawing.Point(16, 400)
        Me.lblNo3N.Name = "lblNo3N"
        Me.lblNo3N.Size = New System.Drawing.Size(104, 16)
        Me.lblNo3N.TabIndex = 5
        Me.lblNo3N.Text = "No3N"
        '
        'lblAssumptions
        '
        Me.lblAssumptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssumptions.Location = New System.Drawing.Point(16, 32)
        Me.lblAssumptions.Name = "lblAssumptions"
        Me.lblAssumptions.Size = New System.Drawing.Size(120, 24)
        Me.lblAssumptions.TabIndex = 7
        Me.lblAssumptions.Text = "Assumptions"
        '
        'lblFinalResult
        '
        Me.lblFinalResult.Location = New System.Drawing.Point(16, 520)
        Me.lblFinalResult.Name = "lblFinalResult"
        Me.lblFinalResult.Size = New System.Drawing.Size(536, 88)
        Me.lblFinalResult.TabIndex = 8
        Me.lblFinalResult.Text = "Final Result"
        '
        'lblAt
        '
        Me.lblAt.Location = New System.Drawing.Point(16, 496)
        Me.lblAt.Name = "lblAt"
        Me.lblAt.Size = New System.Drawing.Size(112, 16)
        Me.lblAt.TabIndex = 9
        Me.lblAt.Text = "At"
        '
        'lblAppNumber
        '
        Me.lblAppNumber.Location = New System.Drawing.Point(344, 72)
        Me.lblAppNumber.Name = "lblAppNumber"
        Me.lblAppNumber.Size = New System.Drawing.Size(168, 16)
        Me.lblAppNumber.TabIndex = 10
        Me.lblAppNumber.Text = "App. Number: "
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(344, 48)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(100, 16)
        Me.lblDate.TabIndex = 11
        Me.lblDate.Text = "Date:"
        '
        'lblAppName
        '
        Me.lblAppName.Location = New System.Drawing.Point(344, 96)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(136, 16)
        Me.lblAppName.TabIndex = 12
        Me.lblAppName.Text = "AppName: "
        '
        'lblBlock
        '
        Me.lblBlock.Location = New System.Drawing.Point(344, 144)
        Me.lblBlock.Name = "lblBlock"
        Me.lblBlock.Size = New System.Drawing.Size(136, 16)
        Me.lblBlock.TabIndex = 13
        Me.lblBlock.Text = "Block(s): "
        '
        'lblTown
        '
        Me.lblTown.Location = New System.Drawing.Point(344, 120)
        Me.lblTown.Name = "lblTown"
        Me.lblTown.Size = New System.Drawing.Size(136, 16)
        Me.lblTown.TabIndex = 14
        Me.lblTown.Text = "Municipality: "
        '
        'lblLots
        '
        Me.lblLots.Location = New System.Drawing.Point(344, 168)
        Me.lblLots.Name = "lblLots"
        Me.lblLots.Size = New System.Drawing.Size(136, 16)
        Me.lblLots.TabIndex = 15
        Me.lblLots.Text = "Lot(s): "
        '
        'lblAssumptionsLine1
        '
        Me.lblAssumptionsLine1.Location = New System.Drawing.Point(16, 56)
        Me.lblAssumptionsLine1.Name = "lblAssumptionsLine1"
        Me.lblAssumptionsLine1.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine1.TabIndex = 21
        Me.lblAssumptionsLine1.Text = "line 1"
        '
        'lblAssumptionsLine2
        '
        Me.lblAssumptionsLine2.Location = New System.Drawing.Point(16, 72)
        Me.lblAssumptionsLine2.Name = "lblAssumptionsLine2"
        Me.lblAssumptionsLine2.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine2.TabIndex = 22
        Me.lblAssumptionsLine2.Text = "line2"
        '
        'lblAssumptionsLine3
        '
        Me.lblAssumptionsLine3.Location = New System.Drawing.Point(16, 88)
        Me.lblAssumptionsLine3.Name = "lblAssumptionsLine3"
        Me.lblAssumptionsLine3.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine3.TabIndex = 23
        Me.lblAssumptionsLine3.Text = "line3"
        '
        'lblAssumptionsLine4
        '
        Me.lblAssumptionsLine4.Location = New System.Drawing.Point(16, 104)
        Me.lblAssumptionsLine4.Name = "lblAssumptionsLine4"
        Me.lblAssumptionsLine4.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine4.TabIndex = 24
        Me.lblAssumptionsLine4.Text = "line4"
        '
        'lblAssumptionsLine5
        '
        Me.lblAssumptionsLine5.Location = New System.Drawing.Point(16, 120)
        Me.lblAssumptionsLine5.Name = "lblAssumptionsLine5"
        Me.lblAssumptionsLine5.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine5.TabIndex = 25
        Me.lblAssumptionsLine5.Text = "line5"
        '
        'lblAssumptionsLine6
        '
        Me.lblAssumptionsLine6.Location = New System.Drawing.Point(16, 136)
        Me.lblAssumptionsLine6.Name = "lblAssumptionsLine6"
        Me.lblAssumptionsLine6.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine6.TabIndex = 26
        Me.lblAssumptionsLine6.Text = "line6"
        '
        'lblAssumptionsLine7
        '
        Me.lblAssumptionsLine7.Location = New System.Drawing.Point(16, 152)
        Me.lblAssumptionsLine7.Name = "lblAssumptionsLine7"
        Me.lblAssumptionsLine7.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine7.TabIndex = 27
        Me.lblAssumptionsLine7.Text = "line7"
        '
        'lblAssumptionsLine8
        '
        Me.lblAssumptionsLine8.Location = New System.Drawing.Point(16, 168)
        Me.lblAssumptionsLine8.Name = "lblAssumptionsLine8"
        Me.lblAssumptionsLine8.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine8.TabIndex = 28
        Me.lblAssumptionsLine8.Text = "line8"
        '
        'lblAssumptionsLine9
        '
        Me.lblAssumptionsLine9.Location = New System.Drawing.Point(16, 184)
        Me.lblAssumptionsLine9.Name = "lblAssumptionsLine9"
        Me.lblAssumptionsLine9.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine9.TabIndex = 29
        Me.lblAssumptionsLine9.Text = "line9"
        '
        'lblAssumptionsLine10
        '
        Me.lblAssumptionsLine10.Location = New System.Drawing.Point(16, 200)
        Me.lblAssumptionsLine10.Name = "lblAssumptionsLine10"
        Me.lblAssumptionsLine10.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine10.TabIndex = 30
        Me.lblAssumptionsLine10.Text = "line10"
        '
        'lblAssumptionsLine11
        '
        Me.lblAssumptionsLine11.Location = New System.Drawing.Point(16, 216)
        Me.lblAssumptionsLine11.Name = "lblAssumptionsLine11"
        Me.lblAssumptionsLine11.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine11.TabIndex = 31
        Me.lblAssumptionsLine11.Text = "line11"
        '
        'lblF
        '
        Me.lblF.Location = New System.Drawing.Point(16, 328)
        Me.lblF.Name = "lblF"
        Me.lblF.Size = New System.Drawing.Size(72, 16)
        Me.lblF.TabIndex = 32
        Me.lblF.Text = "F = 10"
        '
        'lblDo
        '
        Me.lblDo.Location = New System.Drawing.Point(16, 424)
        Me.lblDo.Name = "lblDo"
        Me.lblDo.Size = New System.Drawing.Size(104, 16)
        Me.lblDo.TabIndex = 33
        Me.lblDo.Text = "Do = 50.8 cm/yr"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen, Me.mnuClose, Me.MenuItem2, Me.mnuSave, Me.MenuItem3, Me.mnuPrint, Me.mnuPrintPreview})
        Me.mnuFile.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Enabled = False
        Me.mnuOpen.Index = 0
        Me.mnuOpen.Text = "&Open"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 1
        Me.mnuClose.Text = "&Close"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = False
        Me.mnuSave.Index = 3
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.Text = "&Save"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "-"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 5
        Me.mnuPrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuPrint.Text = "&Print..."
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Index = 6
        Me.mnuPrintPreview.Text = "Print Pre&view"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuContents, Me.mnuIndex, Me.MenuItem1, Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuContents
        '
        Me.mnuContents.Index = 0
        Me.mnuContents.Text = "&Contents"
        '
        'mnuIndex
        '
        Me.mnuIndex.Index = 1
        Me.mnuIndex.Text = "&Index"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 3
        Me.mnuAbout.Text = "&About Zalrevo Septic Dilution Model"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "CalcResultsDoc"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(256, 17)
        Me.PrintPreviewDialog1.MaximumSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Opacity = 1
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'lblAssumptionsLine12
        '
        Me.lblAssumptionsLine12.Location = New System.Drawing.Point(16, 232)
        Me.lblAssumptionsLine12.Name = "lblAssumptionsLine12"
        Me.lblAssumptionsLine12.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine12.TabIndex = 34
        Me.lblAssumptionsLine12.Text = "line12"
        '
        'lblAssumptionsLine13
        '
        Me.lblAssumptionsLine13.Location = New System.Drawing.Point(16, 248)
        Me.lblAssumptionsLine13.Name = "lblAssumptionsLine13"
        Me.lblAssumptionsLine13.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine13.TabIndex = 35
        Me.lblAssumptionsLine13.Text = "line13"
        '
        'lblNotes
        '
        Me.lblNotes.Location = New System.Drawing.Point(16, 616)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(536, 64)
        Me.lblNotes.TabIndex = 37
        Me.lblNotes.Text = "Notes: "
        '
        'lblAssumptionsLine14
        '
        Me.lblAssumptionsLine14.Location = New System.Drawing.Point(16, 264)
        Me.lblAssumptionsLine14.Name = "lblAssumptionsLine14"
        Me.lblAssumptionsLine14.Size = New System.Drawing.Size(296, 16)
        Me.lblAssumptionsLine14.TabIndex = 38
        Me.lblAssumptionsLine14.Text = "line14"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "SDM Help.chm"
        '
        'frmSepticCalculationResult
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(560, 683)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAssumptionsLine14, Me.lblNotes, Me.lblAssumptionsLine13, Me.lblAssumptionsLine12, Me.lblDo, Me.lblF, Me.lblAssumptionsLine11, Me.lblAssumptionsLine10, Me.lblAssumptionsLine9, Me.lblAssumptionsLine8, Me.lblAssumptionsLine7, Me.lblAssumptionsLine6, Me.lblAssumptionsLine5, Me.lblAssumptionsLine4, Me.lblAssumptionsLine3, Me.lblAssumptionsLine2, Me.lblAssumptionsLine1, Me.lblLots, Me.lblTown, Me.lblBlock, Me.lblAppName, Me.lblDate, Me.lblAppNumber, Me.lblAt, Me.lblFinalResult, Me.lblAssumptions, Me.lblNo3N, Me.lblDf, Me.lblLf, Me.lblAf, Me.lblTitle})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmSepticCalculationResult"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Septic Dilution Calculation"
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Looks up sKey in section sSection of sINIFile and returns its text, or sDefault when the API
    ''' finds no such key or file. nSize is the character count that GetPrivateProfileString
    ''' reports.
    ''' </summary>
    Public Function sGetINI(ByVal sINIFile As String, ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String) As String
        ' Temporary variable to hold the return string and integer to hold the length, gotten from API function
        Dim sTemp As String, nSize As Integer
        ' Allocate space (ie "spaces") for the return string.  
        sTemp = Space(255)

        ' Call the API function
        nSize = GetPrivateProfileString(sSection, sKey, sDefault, sTemp, 255, sINIFile)
        ' Keep only the characters the API copied and drop the padding. A value longer than 254
        ' characters comes back cut short.
        sGetINI = sTemp.Substring(0, nSize)
    End Function

    ''' <summary>
    ''' Builds the ini path from the startup folder and then reads the documents path from it, so
    ''' m_strDocPath holds a real value only after this has run.
    ''' </summary>
    Public Sub InitProgram()
        ' Read the .ini file settings - on loading
        m_strINIFile = Application.StartupPath & "\sdm.ini"
        m_strDocPath = sGetINI(m_strINIFile, "Settings", "DOCLocation", "?")
        ' "?" is the default passed above, so it means DOCLocation or the ini file is missing. The
        ' path stays "?" after the message.
        If m_strDocPath = "?" Then
            ' The message box blocks until it is dismissed, and then the sub returns normally.
            MsgBox("Documents path not found.", MsgBoxStyle.Critical, "Error")
        End If

    End Sub

End Class
