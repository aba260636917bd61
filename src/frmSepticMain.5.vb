' Decides when the septic calculation can run, filters keystrokes in the input boxes, and keeps
' the flow inputs and Results button in step with the form. okToCalc reads the selected
' desiredTask and the text of the flow and parameter boxes, then sets cmdCalculate.Enabled. Each
' key-press handler calls it when Enter is pressed, so the button state is refreshed whenever the
' user confirms a field. DisableFlows, DisableSqFt and DisablePeople clear the boxes they turn
' off, so those empty values no longer block okToCalc. ResultsEnableDisable enables the Results
' button only when a text file built from the application number exists.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class frmSepticMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets cmdCalculate.Enabled for the current desiredTask; only emptiness is tested, not whether
    ''' the text is a valid number. A desiredTask matching none of the cases leaves the button as it
    ''' was.
    ''' </summary>
    Private Sub okToCalc()
        Select Case desiredTask
            Case "Required Acreage"
                ' The button needs at least one complete flow source (square-foot pair, people
                ' pair, unit triple, or residential Yes with a dwelling count) and every shared
                ' parameter, including one soil choice and a system type.
                If ((txtTotalSqFt.Text <> "" And txtGallonsPerSqFt.Text <> "") Or (txtNumberOfPeople.Text <> "" And txtGallonsPerPerson.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text <> "") Or (btnResidentialFlowYes.Checked = True And txtNumberofDwellingUnits.Text <> "")) And txtAssumedTotalNitrogenConcentration.Text <> "" And txtAvgNumberDaysUse.Text <> "" And txtAvgNitrateStandardToBeMet.Text <> "" And (btnSoilsA.Checked = True Or btnSoilsB.Checked = True) And cmbSystemType.Text <> "" And txtAcceptedPctNitrateReduction.Text <> "" Then
                    ' A complete source is not enough: any half-filled source also disables the
                    ' button. For example, TotalSqFt 1000 with GallonsPerSqFt 0.1 is complete, but
                    ' NumberOfPeople 4 with no GallonsPerPerson still disables Calculate. The six
                    ' unit terms cover every mix of the three unit boxes other than all filled or
                    ' all empty.
                    If (txtTotalSqFt.Text <> "" And txtGallonsPerSqFt.Text = "") Or (txtTotalSqFt.Text = "" And txtGallonsPerSqFt.Text <> "") Or (txtNumberOfPeople.Text <> "" And txtGallonsPerPerson.Text = "") Or (txtNumberOfPeople.Text = "" And txtGallonsPerPerson.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text = "") Or (btnResidentialFlowYes.Checked = True And txtNumberofDwellingUnits.Text = "") Then
                        cmdCalculate.Enabled = False
                    Else
                        cmdCalculate.Enabled = True
                    End If
                Else
                    cmdCalculate.Enabled = False
                End If
            Case "Nitrate-Nitrogen Concentration"
                ' Same as Required Acreage, except that the dilution acreage is required here and
                ' the nitrate standard is not.
                If ((txtTotalSqFt.Text <> "" And txtGallonsPerSqFt.Text <> "") Or (txtNumberOfPeople.Text <> "" And txtGallonsPerPerson.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text <> "") Or (btnResidentialFlowYes.Checked = True And txtNumberofDwellingUnits.Text <> "")) And txtAssumedTotalNitrogenConcentration.Text <> "" And txtAvgNumberDaysUse.Text <> "" And txtTotAcreageForDilution.Text <> "" And (btnSoilsA.Checked = True Or btnSoilsB.Checked = True) And cmbSystemType.Text <> "" And txtAcceptedPctNitrateReduction.Text <> "" Then
                    If (txtTotalSqFt.Text <> "" And txtGallonsPerSqFt.Text = "") Or (txtTotalSqFt.Text = "" And txtGallonsPerSqFt.Text <> "") Or (txtNumberOfPeople.Text <> "" And txtGallonsPerPerson.Text = "") Or (txtNumberOfPeople.Text = "" And txtGallonsPerPerson.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text = "") Or (btnResidentialFlowYes.Checked = True And txtNumberofDwellingUnits.Text = "") Then
                        cmdCalculate.Enabled = False
                    Else
                        cmdCalculate.Enabled = True
                    End If
                Else
                    cmdCalculate.Enabled = False
                End If
            Case "Maximum Floor Area"
                ' Floor area is the unknown, so only GallonsPerSqFt is required and no other flow
                ' source has to be complete; both acreage and nitrate standard are needed.
                If txtGallonsPerSqFt.Text <> "" And txtAssumedTotalNitrogenConcentration.Text <> "" And txtAvgNumberDaysUse.Text <> "" And txtTotAcreageForDilution.Text <> "" And txtAvgNitrateStandardToBeMet.Text <> "" And (btnSoilsA.Checked = True Or btnSoilsB.Checked = True) And cmbSystemType.Text <> "" And txtAcceptedPctNitrateReduction.Text <> "" Then
                    ' The partial-source test leaves out the square-foot pair, because a rate with
                    ' no total area is the expected input for this task.
                    If (txtNumberOfPeople.Text <> "" And txtGallonsPerPerson.Text = "") Or (txtNumberOfPeople.Text = "" And txtGallonsPerPerson.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text = "") Or (btnResidentialFlowYes.Checked = True And txtNumberofDwellingUnits.Text = "") Then
                        cmdCalculate.Enabled = False
                    Else
                        cmdCalculate.Enabled = True
                    End If
                Else
                    cmdCalculate.Enabled = False
                End If
            ' Mirrors the floor-area case, with the people count as the unknown.
            Case "Maximum Number of People"
                If txtGallonsPerPerson.Text <> "" And txtAssumedTotalNitrogenConcentration.Text <> "" And txtAvgNumberDaysUse.Text <> "" And txtTotAcreageForDilution.Text <> "" And txtAvgNitrateStandardToBeMet.Text <> "" And (btnSoilsA.Checked = True Or btnSoilsB.Checked = True) And cmbSystemType.Text <> "" And txtAcceptedPctNitrateReduction.Text <> "" Then
                    ' The people pair is left out of the partial test, so a per-person rate with
                    ' no head count passes.
                    If (txtTotalSqFt.Text <> "" And txtGallonsPerSqFt.Text = "") Or (txtTotalSqFt.Text = "" And txtGallonsPerSqFt.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text <> "") Or (txtTotalUnits.Text = "" And txtGallonsPerUnit.Text <> "" And txtUnitType.Text = "") Or (txtTotalUnits.Text <> "" And txtGallonsPerUnit.Text = "" And txtUnitType.Text = "") Or (btnResidentialFlowYes.Checked = True And txtNumberofDwellingUnits.Text = "") Then
                        cmdCalculate.Enabled = False
                    Else
                        cmdCalculate.Enabled = True
                    End If
                Else
                    cmdCalculate.Enabled = False
                End If
            Case "Maximum Flow"
                ' Flow is the unknown, so no flow box is checked; only the shared parameters must
                ' be filled.
                If txtAssumedTotalNitrogenConcentration.Text <> "" And txtAvgNumberDaysUse.Text <> "" And txtTotAcreageForDilution.Text <> "" And txtAvgNitrateStandardToBeMet.Text <> "" And (btnSoilsA.Checked = True Or btnSoilsB.Checked = True) And cmbSystemType.Text <> "" And txtAcceptedPctNitrateReduction.Text <> "" Then
                    cmdCalculate.Enabled = True
                Else
                    cmdCalculate.Enabled = False
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Lets through digits, Backspace and a period; any other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub txtAppNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAppNumber.KeyPress
        If Char.IsNumber(e.KeyChar) = False Then
            If e.KeyChar <> ControlChars.Back Then
                If e.KeyChar <> "."c Then
                    e.Handled = True
                End If
            End If
        End If

        ' Rejects a second period while the text already holds one. The check looks at the whole
        ' current text, so a period stays blocked even when the selected text that would be
        ' replaced contains the existing one.
        If e.KeyChar = "."c And InStr(txtAppNumber.Text, ".") > 0 Then
            e.Handled = True
        End If
        ' Enter is swallowed and triggers a recheck. ApplicantInfoKeyPress also handles this box,
        ' so Enter runs okToCalc from both handlers.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Call okToCalc()
        End If

    End Sub

    ''' <summary>
    ''' Which characters are allowed is decided by Utils.KeyPress_Integer. This handler only adds
    ''' the recheck on Enter and does not set Handled itself.
    ''' </summary>
    Private Sub IntegerKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumberOfPeople.KeyPress, txtTotalUnits.KeyPress, txtNumberofDwellingUnits.KeyPress
        Utils.KeyPress_Integer(sender, e)
        If e.KeyChar = ControlChars.Cr Then
            Call okToCalc()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as IntegerKeyPress, with filtering done by Utils.KeyPress_Decimal for the
    ''' decimal-valued boxes.
    ''' </summary>
    Private Sub DecimalKeyPress(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAvgNitrateStandardToBeMet.KeyPress, txtTotAcreageForDilution.KeyPress, txtGallonsPerPerson.KeyPress, txtGallonsPerSqFt.KeyPress, txtAcceptedPctNitrateReduction.KeyPress, txtTotalSqFt.KeyPress, txtGallonsPerUnit.KeyPress
        Utils.KeyPress_Decimal(Sender, e)
        If e.KeyChar = ControlChars.Cr Then
            Call okToCalc()
        End If
    End Sub

    ''' <summary>
    ''' No character filtering here: any key is accepted, and only Enter is intercepted to run
    ''' okToCalc.
    ''' </summary>
    Private Sub txtAssumedTotalNitrogenConcentration_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAssumedTotalNitrogenConcentration.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Call okToCalc()
        End If
    End Sub

    Private Sub txtUnitType_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUnitType.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Call okToCalc()
        End If
    End Sub

    Private Sub txtAppNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAppNumber.Leave
        If txtAppNumber.Text <> "" Then
            ' Requires exactly eight digits, a period and three digits, for example 12345678.901.
            ' An empty box skips the check, and an invalid entry shows a message and puts focus
            ' back in the box.
            If Regex.Match(txtAppNumber.Text, "^\d{8}\.\d{3}$").Success = False Then
                MessageBox.Show("Please use format: yyyynnnn.nnn", "Invalid Application Number")
                txtAppNumber.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears and disables the total square feet box and enables the nitrate standard and acreage
    ''' inputs. Clearing the box keeps it from counting as a half-filled source in okToCalc.
    ''' </summary>
    Private Sub DisableSqFt() 'disables total sqft
        txtTotalSqFt.Text = ""
        txtTotalSqFt.Enabled = False
        lblTotalSqFt.Enabled = False
        txtAvgNitrateStandardToBeMet.Enabled = True
        lblAvgNitStdToBeMet.Enabled = True
        txtTotAcreageForDilution.Enabled = True
        lblTotAcreageForDilution.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as DisableSqFt for the people count: the box is cleared so okToCalc sees the people
    ''' pair as unfilled or rate-only.
    ''' </summary>
    Private Sub DisablePeople() 'disables total number of people 
        txtNumberOfPeople.Text = ""
        txtNumberOfPeople.Enabled = False
        lblNumberOfPeople.Enabled = False
        txtAvgNitrateStandardToBeMet.Enabled = True
        lblAvgNitStdToBeMet.Enabled = True
        txtTotAcreageForDilution.Enabled = True
        lblTotAcreageForDilution.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables every flow group box and empties its text boxes, so no partial source remains to
    ''' block okToCalc. The residential Yes button is not reset here.
    ''' </summary>
    Private Sub DisableFlows() 'disables all flows
        grpboxFlowBySquareFeet.Enabled = False
        grpboxFlowByNumberOfPeople.Enabled = False
        grpboxGenericFlow.Enabled = False
        grpboxResidentialFlow.Enabled = False
        txtTotalSqFt.Text = ""
        txtGallonsPerSqFt.Text = ""
        txtNumberOfPeople.Text = ""
        txtGallonsPerPerson.Text = ""
        txtUnitType.Text = ""
        txtTotalUnits.Text = ""
        txtGallonsPerUnit.Text = ""
        txtNumberofDwellingUnits.Text = ""
    End Sub

    ''' <summary>
    ''' Turns the flow groups back on and re-enables the two boxes that DisableSqFt and
    ''' DisablePeople switch off. Text cleared earlier is not restored.
    ''' </summary>
    Private Sub EnableFlows() 'enables flows
        grpboxFlowBySquareFeet.Enabled = True
        grpboxFlowByNumberOfPeople.Enabled = True
        grpboxGenericFlow.Enabled = True
        grpboxResidentialFlow.Enabled = True
        lblTotalSqFt.Enabled = True
        txtTotalSqFt.Enabled = True
        lblNumberOfPeople.Enabled = True
        txtNumberOfPeople.Enabled = True
    End Sub

    ''' <summary>
    ''' Applicant fields accept any character; Enter is swallowed and rechecks whether Calculate may
    ''' run.
    ''' </summary>
    Private Sub ApplicantInfoKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAppNumber.KeyPress, txtAppName.KeyPress, txtLot.KeyPress, txtBlock.KeyPress, txtTown.KeyPress, txtNotes.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Call okToCalc()
        End If
    End Sub

    Private Sub ResultsEnableDisable()
        Dim strFile1 As String
        ' Builds the file name from the first eight characters and everything from the tenth on,
        ' dropping the period. For example, 12345678.901 looks for 12345678901.txt under
        ' m_strDocPath, which is concatenated directly and so must already end with a separator.
        ' Dir returns an empty string when no such file exists.
        strFile1 = Dir(m_strDocPath & Mid$(txtAppNumber.Text, 1, 8) & Mid$(txtAppNumber.Text, 10) & ".txt")
        If strFile1 = "" Then
            btnResults.Enabled = False
        Else
            btnResults.Enabled = True
        End If
    End Sub

End Class
