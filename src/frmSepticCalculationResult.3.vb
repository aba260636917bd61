' Shows the result of a septic dilution calculation held in objSepticSystem and lets the user
' print, preview or save it. On load, the assumption labels, the factor labels and a final-result
' sentence are filled from objSepticSystem, and desiredTask decides which lines appear. Print and
' Print Preview both draw those same labels through PrintDocument1_PrintPage, which stacks and
' wraps them with PrintString. Save writes the labels to a text file named from the application
' number, the date, the time and a task code, then adds that file name to a log file for the
' application. Save and print read label text rather than objSepticSystem, so they show whatever
' Load put there; OpenEnableDisable enables Open only when that log exists.
Imports System.IO

Partial Public Class frmSepticCalculationResult
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Class Level Variables "

#End Region

#Region " Handles MyBase.Load "

    Private Sub frmSepticCalculationResult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Show the inputs, the factors and the answer that objSepticSystem holds

        lblDate.Text = lblDate.Text & " " & Format(Today, "MM/dd/yyyy")

        ' Lines 1 to 6 are always shown; the rest only where they apply, in turn, and the labels
        ' left over are blanked, which Save and Print skip.
        Dim lines As New ArrayList
        ' All values come from the shared objSepticSystem, and the choices depend on the
        ' class-level desiredTask and unittype, so these must be set before the form loads.
        With objSepticSystem
            lines.Add("Septic system type: " & .SystemName)
            lines.Add("Accepted percent total nitrogen reduction: " & .AcceptedPctNitrateReduction & "%")
            lines.Add("Vegetal uptake percent: " & .VegUptake & "%")
            lines.Add("Assumed total nitrogen concentration: " & .AssumedTotNitrogen & " PPM")
            lines.Add("Average days of use per " & LCase(.AvgDaysUseType) & ": " & .AvgDaysUse)
            lines.Add("FdArea: " & .FdArea)
            ' For the concentration task No3N is the answer shown in lblFinalResult, so it is not
            ' listed as a standard to meet; likewise acreage is left out for the Required Acreage
            ' task, where At is the answer.
            If desiredTask <> "Nitrate-Nitrogen Concentration" Then lines.Add("Total nitrogen standard to be met: " & .No3N & " PPM")
            If desiredTask <> "Required Acreage" Then lines.Add("Acreage available for dilution: " & .AcresAvailable & " acres")
            ' A zero is taken to mean "not entered" and its line is omitted. For example, People =
            ' 0 and PeopleFlow = 0 add neither line, so the lines after them move up.
            If .SquareFeet <> 0 Then lines.Add("Floor area: " & .SquareFeet & " square feet")
            If .SquareFeetFlow <> 0 Then lines.Add("Gallons per square foot: " & .SquareFeetFlow)
            If .People <> 0 Then lines.Add("Number of people: " & .People)
            If .PeopleFlow <> 0 Then lines.Add("Gallons per person: " & .PeopleFlow)
            If .Units <> 0 Then lines.Add("Number of " & unittype & ": " & .Units)
            If .UnitsFlow <> 0 Then lines.Add("Gallons per " & unittype & ": " & .UnitsFlow)
            If .DwellingUnits <> 0 Then lines.Add("Residential dwelling units: " & .DwellingUnits)

            ' The loop runs over the fourteen labels, so only the first fourteen entries of lines
            ' can be shown, and any label past lines.Count is set to "".
            Dim lineLabels() As Label = {lblAssumptionsLine1, lblAssumptionsLine2, lblAssumptionsLine3, lblAssumptionsLine4, lblAssumptionsLine5, lblAssumptionsLine6, lblAssumptionsLine7, lblAssumptionsLine8, lblAssumptionsLine9, lblAssumptionsLine10, lblAssumptionsLine11, lblAssumptionsLine12, lblAssumptionsLine13, lblAssumptionsLine14}
            Dim i As Integer
            For i = 0 To lineLabels.Length - 1
                ' Example: for Required Acreage with only People and PeopleFlow set, there are 6
                ' fixed lines, the standard line and the two people lines. That fills labels 1 to
                ' 9 and blanks labels 10 to 14.
                If i < lines.Count Then lineLabels(i).Text = lines(i) Else lineLabels(i).Text = ""
            Next

            'Factors; lblF and lblDo keep their constants
            lblAf.Text = "Af = " & .Af
            lblLf.Text = "Lf = " & .Lf
            lblNo3N.Text = "No3N = " & .No3N & " PPM"
            lblDf.Text = "Df = " & .Df
            lblAt.Text = "At = " & .At

            ' These task strings must match those in mnuSave_Click exactly. A task not listed here
            ' leaves lblFinalResult with its designer text.
            Select Case desiredTask
                Case "Required Acreage"
                    lblFinalResult.Text = "The required acreage for dilution is " & .At & " acres."
                Case "Nitrate-Nitrogen Concentration"
                    ' This task does not compute At.
                    lblAt.Text = ""
                    lblFinalResult.Text = "The total nitrogen concentration is " & .No3N & " PPM."
                Case "Maximum Floor Area"
                    lblFinalResult.Text = "The maximum floor area is " & .MaxFloorArea & " square feet."
                Case "Maximum Number of People"
                    lblFinalResult.Text = "The maximum number of people is " & .MaxNumPeople & " people."
                Case "Maximum Flow"
                    lblFinalResult.Text = "The maximum flow is " & .MaxFlow & " gallons per day."
            End Select
        End With

    End Sub

#End Region

#Region " Handles mnuPrint.Click "

    ''' <summary>
    ''' Printing happens only when the dialog returns OK. PrintDocument1.Print then raises
    ''' PrintPage, which draws the whole page from the labels.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click

        Dim intAns As System.Windows.Forms.DialogResult
        intAns = PrintDialog1.ShowDialog
        If intAns = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

#End Region

#Region " Handles PrintDocument1.PrintPage "

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'Printing specifications

        Dim printfontTitle As New Font("Arial", 24, FontStyle.Bold)
        Dim printfontHeading As New Font("Arial", 15, FontStyle.Underline)
        Dim printfont As New Font("Arial", 11, FontStyle.Regular)
        Dim printfontFootnote As New Font("Arial", 10, FontStyle.Regular)
        Dim printfontBold As New Font("Arial", 11, FontStyle.Bold)
        Dim DefaultPen As New Pen(Color.Black)

        'Title of page
        e.Graphics.DrawString(Me.lblTitle.Text, printfontTitle, Brushes.Black, 200, 40)

        'Line describing the date, number, address of this application
        e.Graphics.DrawString(Me.lblDate.Text, printfont, Brushes.Black, 550, 100)
        e.Graphics.DrawString(Me.lblAppNumber.Text, printfont, Brushes.Black, 550, 130)
        e.Graphics.DrawString(Me.lblAppName.Text, printfont, Brushes.Black, 550, 160)
        e.Graphics.DrawString(Me.lblTown.Text, printfont, Brushes.Black, 550, 190)
        e.Graphics.DrawString(Me.lblBlock.Text, printfont, Brushes.Black, 550, 220)
        e.Graphics.DrawString(Me.lblLots.Text, printfont, Brushes.Black, 550, 250)

        ' Starts level with the date line so that the assumptions column sits beside the header
        ' column. PrintString adds 30 for each non-empty string and 20 more for each extra wrapped
        ' line.
        Dim intLineTracker As Int16 = 100

        ' Labels that Load blanked draw nothing and do not move intLineTracker, so the assumptions
        ' stack with no gaps.
        Call PrintString(e, printfont, Me.lblAssumptions.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine1.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine2.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine3.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine4.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine5.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine6.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine7.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine8.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine9.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine10.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine11.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine12.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine13.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblAssumptionsLine14.Text, intLineTracker)
        ' The box starts at y = 95 and ends 5 below the last advance. Example: the heading plus 9
        ' filled lines gives intLineTracker = 100 + 10 × 30 = 400, so the height is 310 and the
        ' bottom is at 405.
        e.Graphics.DrawRectangle(DefaultPen, 5, 95, 500, intLineTracker - 90)
        ' Leaves a 25-unit gap between the assumptions box and the factor lines.
        intLineTracker = intLineTracker + 25

        Call PrintString(e, printfont, Me.lblAf.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblF.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblLf.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblNo3N.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblDo.Text, intLineTracker)
        Call PrintString(e, printfont, Me.lblDf.Text, intLineTracker)
        ' lblAt is empty for the concentration task, so it is skipped with no blank space.
        Call PrintString(e, printfont, Me.lblAt.Text, intLineTracker)

        ' A full-width rule is drawn under the last factor, and the bold result is placed 10 below
        ' it.
        e.Graphics.DrawLine(DefaultPen, 8, intLineTracker, 785, intLineTracker)

        e.Graphics.DrawString(Me.lblFinalResult.Text, printfontBold, Brushes.Black, 10, intLineTracker + 10)

        ' The notes box sits at a fixed place near the page foot whatever the content above it.
        ' The notes are drawn into a 780 × 100 rectangle, so they wrap inside that box.
        e.Graphics.DrawRectangle(DefaultPen, 8, 955, 785, 105)

        Dim rectF As New RectangleF(13, 960, 780, 100)
        e.Graphics.DrawString(Me.lblNotes.Text, printfontFootnote, Brushes.Black, rectF)

        ' The fonts and the pen are made anew for each page, so each page lets them go.
        For Each drawingTool As IDisposable In New IDisposable() {printfontTitle, printfontHeading, printfont, printfontFootnote, printfontBold, DefaultPen}
            drawingTool.Dispose()
        Next

        ' Everything fits on one page, so printing ends after this call.
        e.HasMorePages = False

    End Sub

#End Region

#Region " Handles mnuPrintPreview.Click "

    Private Sub mnuPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        ' Mono's preview dialog leaves its own controller on the document; put the old one back so
        ' that a later File > Print reaches the printer.
        Dim oldController As System.Drawing.Printing.PrintController = PrintDocument1.PrintController
        PrintPreviewDialog1.ShowDialog()
        PrintDocument1.PrintController = oldController
    End Sub

#End Region

#Region " Handles mnuSave.Click "

    Private Sub mnuSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        'Handles the Saving of information from this form

        Dim strTaskCode As String
        ' If desiredTask matches no case, strTaskCode stays Nothing, and the concatenation below
        ' treats it as an empty string.
        Select Case desiredTask
            Case "Required Acreage"
                strTaskCode = "ra"
            Case "Nitrate-Nitrogen Concentration"
                strTaskCode = "nc"
            Case "Maximum Floor Area"
                strTaskCode = "fa"
            Case "Maximum Number of People"
                strTaskCode = "mp"
            Case "Maximum Flow"
                strTaskCode = "mf"
        End Select

        Dim strFileName As String
        ' The label text begins with the 13-character prefix "App. Number: ". Mid from 14 for 8
        ' takes the first eight characters after it, and Mid from 23 takes the rest, so the
        ' character at position 22 is left out; "App. Number: 12345678-99" gives "1234567899".
        ' DateString (MM-dd-yyyy) and TimeString (HH:mm:ss) add MMddyyyyHHmmss, then the task code
        ' and ".txt" follow.
        strFileName = "sdm" _
        & Mid(Me.lblAppNumber.Text, 14, 8) _
        & Mid(Me.lblAppNumber.Text, 23) _
        & Mid(DateString, 1, 2) _
        & Mid(DateString, 4, 2) _
        & Mid(DateString, 7) _
        & Mid(TimeString, 1, 2) _
        & Mid(TimeString, 4, 2) _
        & Mid(TimeString, 7) _
        & strTaskCode & ".txt"

        Dim objFileStream As System.IO.FileStream
        Dim objWriter As System.IO.StreamWriter

        ' A label holding only the prefix means no application number was entered, so nothing is
        ' written.
        If Not Me.lblAppNumber.Text = "App. Number: " Then
            ' m_strDocPath is joined with no separator added, so it must end with one.
            ' FileMode.Create overwrites any file of the same name, for example a second save of
            ' the same task within the same second.
            objFileStream = New System.IO.FileStream(m_strDocPath & strFileName, IO.FileMode.Create, IO.FileAccess.Write)
            objWriter = New System.IO.StreamWriter(objFileStream)


            'Title of page
            objWriter.WriteLine(lblTitle.Text)
            objWriter.WriteLine("---------------------------")

            'Line describing the date, number, address of this application
            objWriter.WriteLine(Me.lblDate.Text)
            objWriter.WriteLine(Me.lblAppNumber.Text)
            objWriter.WriteLine(Me.lblAppName.Text)
            objWriter.WriteLine(Me.lblTown.Text)
            objWriter.WriteLine(Me.lblBlock.Text)
            objWriter.WriteLine(Me.lblLots.Text)
            objWriter.WriteLine("")
            objWriter.WriteLine(Me.lblAssumptions.Text)
            objWriter.WriteLine("-----------")
            objWriter.WriteLine(Me.lblAssumptionsLine1.Text)
            objWriter.WriteLine(Me.lblAssumptionsLine2.Text)
            objWriter.WriteLine(Me.lblAssumptionsLine3.Text)
            objWriter.WriteLine(Me.lblAssumptionsLine4.Text)
            objWriter.WriteLine(Me.lblAssumptionsLine5.Text)
            objWriter.WriteLine(Me.lblAssumptionsLine6.Text)
            If Not Me.lblAssumptionsLine7.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine7.Text)
            If Not Me.lblAssumptionsLine8.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine8.Text)
            If Not Me.lblAssumptionsLine9.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine9.Text)
            If Not Me.lblAssumptionsLine10.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine10.Text)
            If Not Me.lblAssumptionsLine11.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine11.Text)
            If Not Me.lblAssumptionsLine12.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine12.Text)
            If Not Me.lblAssumptionsLine13.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine13.Text)
            If Not Me.lblAssumptionsLine14.Text = "" Then objWriter.WriteLine(Me.lblAssumptionsLine14.Text)

            objWriter.WriteLine("")
            objWriter.WriteLine("Calculations")
            objWriter.WriteLine("------------")


            ' Each factor present is followed by a blank line. lblAt is empty for the
            ' concentration task, so it leaves no entry at all.
            If Not Me.lblAf.Text = "" Then
                objWriter.WriteLine(Me.lblAf.Text)
                objWriter.WriteLine("")
            End If

            If Not Me.lblF.Text = "" Then
                objWriter.WriteLine(Me.lblF.Text)
                objWriter.WriteLine("")
            End If

            If Not Me.lblLf.Text = "" Then
                objWriter.WriteLine(Me.lblLf.Text)
                objWriter.WriteLine("")
            End If

            If Not Me.lblNo3N.Text = "" Then
                objWriter.WriteLine(Me.lblNo3N.Text)
                objWriter.WriteLine("")
            End If

            If Not Me.lblDo.Text = "" Then
                objWriter.WriteLine(Me.lblDo.Text)
                objWriter.WriteLine("")
            End If

            If Not Me.lblDf.Text = "" Then
                objWriter.WriteLine(Me.lblDf.Text)
                objWriter.WriteLine("")
            End If

            If Not Me.lblAt.Text = "" Then
                objWriter.WriteLine(Me.lblAt.Text)
                objWriter.WriteLine("")
            End If

            objWriter.WriteLine("")
            objWriter.WriteLine("Final Results")
            objWriter.WriteLine("-------------")
            objWriter.WriteLine(Me.lblFinalResult.Text)
            objWriter.WriteLine("")
            objWriter.WriteLine("Notes")
            objWriter.WriteLine("-----")
            objWriter.WriteLine(Mid(Me.lblNotes.Text, 8))


            'Close file and clean up
            objWriter.Close()


            'Write this file name to the log file
            Dim strLogFileName As String = m_strDocPath & Mid(Me.lblAppNumber.Text, 14, 8) & Mid(Me.lblAppNumber.Text, 23) & ".txt"

            ' The log name uses the same application-number pieces as the saved file, without
            ' "sdm" or the timestamp. That gives one log per application, which lists every result
            ' file saved for it.
            Dim objLogFileStream As System.IO.FileStream
            Dim objLogWriter As System.IO.StreamWriter
            ' FileMode.Append creates the log if it is missing and writes at its end, so each save
            ' adds exactly one line.
            objLogFileStream = New System.IO.FileStream(strLogFileName, IO.FileMode.Append, IO.FileAccess.Write)
            objLogWriter = New System.IO.StreamWriter(objLogFileStream)
            objLogWriter.BaseStream.Seek(0, IO.SeekOrigin.End)

            'Convert variable to text and write it to file
            objLogWriter.WriteLine(strFileName)

            'Close file
            objLogWriter.Close()

            ' This is reached only after both files are written. An IO exception from either
            ' write, such as a missing folder, is not caught here, so this message is not shown.
            MessageBox.Show("File Saved Successfully.", "Save Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            'ERROR: No application number entered. Cannot save results.
            MessageBox.Show("Please enter the application number before saving results.", "Save Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

#End Region

#Region " Handles mnuOpen.Click "

    ''' <summary>
    ''' The load-results window is opened modelessly and given the class-level appnum.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        'Open up the load results form
        Dim frmSl As New frmSepticLoadResults(appnum)
        frmSl.Show()
    End Sub

#End Region

#Region " Handles mnuClose.Click "

    ''' <summary>
    ''' Disposing the form closes it and releases its controls; the printing components are released
    ''' with it.
    ''' </summary>
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Dispose()
    End Sub

#End Region

#Region " Handles mnuContents.Click "

    Private Sub mnuContents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuContents.Click
        ' Contents and Index both open the help file named by HelpProvider1.HelpNamespace, at
        ' different views.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

#End Region

#Region " Handles mnuIndex.Click "

    Private Sub mnuIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIndex.Click
        Help.ShowHelpIndex(Me, HelpProvider1.HelpNamespace)
    End Sub

#End Region

#Region " Handles mnuAbout.Click "

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        'Show the about form
        Dim frmSa As New frmSepticAbout()
        frmSa.Show()
    End Sub

#End Region

#Region " Routine: PrintString "

    ''' <summary>
    ''' Draws one string at x = 10, advancing y_coord ByRef so the caller's next line starts below
    ''' it. Strings over 115 characters are wrapped at the last space on or before each
    ''' 115-character limit (at the limit itself where that stretch holds no space), and
    ''' continuation lines are indented to x = 40. An empty string draws nothing and leaves y_coord
    ''' unchanged.
    ''' </summary>
    Private Sub PrintString(ByVal my_e As System.Drawing.Printing.PrintPageEventArgs, ByVal my_font As System.Drawing.Font, ByVal my_string As String, ByRef y_coord As Short)
        'Wrap the string as necessary and print it to the page

        If Len(my_string) > 115 Then

            ' start_space_counter is the 1-based position of the next candidate break,
            ' start_printing_counter is where the next chunk begins, and size_of_string counts the
            ' characters not yet drawn.
            Dim start_space_counter As Short = 115
            Dim substring As String
            Dim size_of_string As Short = Len(my_string)
            Dim start_printing_counter As Short = 1

            Do Until size_of_string <= 0

                ' When the limit lands on a space or on the last character, the chunk runs from
                ' the chunk start up to and including that position.
                If Mid(my_string, start_space_counter, 1) = " " Or start_space_counter = Len(my_string) Then
                    substring = Mid(my_string, start_printing_counter, (start_space_counter - start_printing_counter) + 1)
                Else
                    ' Steps back from the limit to the nearest space so that words are not split;
                    ' a chunk that holds no space is broken at the limit.
                    Do Until Mid(my_string, start_space_counter, 1) = " " Or start_space_counter = start_printing_counter
                        start_space_counter = start_space_counter - 1
                    Loop
                    ' If stepping back reached the chunk start without finding a space, the chunk
                    ' is cut at the hard limit of 115 characters.
                    If Mid(my_string, start_space_counter, 1) <> " " Then start_space_counter = start_printing_counter + 114
                    substring = Mid(my_string, start_printing_counter, (start_space_counter - start_printing_counter) + 1)
                End If

                ' Only the first chunk starts at x = 10; all continuation chunks are indented to x
                ' = 40.
                If start_printing_counter = 1 Then
                    my_e.Graphics.DrawString(substring, my_font, Brushes.Black, 10, y_coord)
                Else
                    my_e.Graphics.DrawString(substring, my_font, Brushes.Black, 40, y_coord)
                End If
                ' Example: a 250-character string with spaces at 110 and 200. The chunks are
                ' 1–110, 111–200 (the limit at 225 steps back to 200) and 201–250 (the limit is
                ' capped at 250). That moves y by 20, 20 and then 30 at the end, 70 in all.
                size_of_string = size_of_string - Len(substring)
                ' The 20-unit step is taken only while text remains, so the last wrapped line gets
                ' the same 30-unit gap as an unwrapped string.
                If size_of_string > 0 Then y_coord = y_coord + 20
                start_printing_counter = start_space_counter + 1

                ' The next limit is set 115 past this break, capped at the string's length so the
                ' final chunk is taken whole.
                If start_space_counter + 115 < Len(my_string) Then
                    start_space_counter = start_space_counter + 115
                Else
                    start_space_counter = Len(my_string)
                End If

            Loop

        Else

            'Print the string to the page
            my_e.Graphics.DrawString(my_string, my_font, Brushes.Black, 10, y_coord)

        End If

        ' Every non-empty string, wrapped or not, ends with a 30-unit advance. An empty string
        ' leaves the caller's position unchanged.
        If Len(my_string) > 0 Then y_coord = y_coord + 30

    End Sub

#End Region

#Region " Procedure: OpenEnableDisable "

    ''' <summary>
    ''' The Open item is enabled only when this application's log file exists in the documents
    ''' folder (DOCLocation in sdm.ini). A log exists only after at least one successful save.
    ''' </summary>
    Private Sub OpenEnableDisable()
        'Enable and disable the open menu option based on if a file exists
        'Capture the return value from the DIR command. If it is "", then the file doesn't exist.
        Dim return_val As String = Dir(m_strDocPath & Mid(appnum, 1, 8) & Mid(appnum, 10) & ".txt")
        ' The name built here, appnum characters 1 to 8 then 10 onward, matches the log name
        ' mnuSave_Click builds from the label when the label holds the prefix followed by appnum.
        If return_val = "" Then
            mnuOpen.Enabled = False
        Else
            mnuOpen.Enabled = True
        End If
    End Sub

#End Region

End Class
