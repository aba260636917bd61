Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that open forms: answers every modal dialog that a test's own call raises,
''' keeping its message, and closes the forms a test left open.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Messages As New List(Of String)
    Private WithEvents dialogTimer As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub dialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dialogTimer.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If frm.Modal Then
                Dim text As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, frm.Text, CStr(text.GetValue(frm))))
                frm.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Protected Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Raises a control's event as the user's keyboard would, e.g. "OnLeave".</summary>
    Protected Sub Raise(ByVal ctl As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {e})
    End Sub

    ''' <summary>Types a value into a box and tabs out of it.</summary>
    Protected Sub TypeInto(ByVal box As Control, ByVal value As String)
        box.Text = value
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Puts a script in place of an outside command, in the folder stand-ins: it notes the first
    ''' argument it is given, which Given reads back. Returns the script's full path.
    ''' </summary>
    Protected Function StandIn(ByVal command As String) As String
        Dim script As String = Path.GetFullPath("stand-ins/" & command)
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & script & ".tmp"" && mv """ & script & ".tmp"" """ & script & ".given""" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        File.Delete(script & ".given")
        Return script
    End Function

    ''' <summary>Waits up to five seconds for the stand-in to run, then gives what it was given.</summary>
    Protected Function Given(ByVal script As String) As String
        Dim waited As Integer = 0
        Do Until File.Exists(script & ".given") OrElse waited > 100
            Threading.Thread.Sleep(50)
            waited += 1
        Loop
        Return File.ReadAllText(script & ".given").Trim()
    End Function

    Protected Function NewMainWindow(Optional ByVal appNumber As String = "") As frmSepticMain
        Dim main As New frmSepticMain
        main.Show()
        main.txtAppNumber.Text = appNumber
        Return main
    End Function

    ''' <summary>
    ''' Fills in what every task shares, after the test has chosen the task and its flows: a
    ''' Standard system on soil group A with vegetal uptake (FdArea 0.64, 4.5 %), 39.45 PPM,
    ''' 7 days a week, standard 2 PPM and, where the task takes it, 5 acres. Then Calculate.
    ''' </summary>
    Protected Function Calculate(ByVal main As frmSepticMain) As frmSepticCalculationResult
        main.cmbSystemType.SelectedItem = "Standard"
        main.cmbAvgNumDaysUse.SelectedItem = "Week"
        TypeInto(main.txtAvgNumberDaysUse, "7")
        If main.txtTotAcreageForDilution.Enabled Then TypeInto(main.txtTotAcreageForDilution, "5")
        main.btnSoilsA.Checked = True
        Assert.True(main.cmdCalculate.Enabled)
        main.cmdCalculate.PerformClick()
        Return OpenForm(Of frmSepticCalculationResult)()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        dialogTimer.Dispose()
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Dispose()
        Next
    End Sub

End Class
