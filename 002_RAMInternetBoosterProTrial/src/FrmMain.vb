''' <summary>
''' Keeps a process list on this form filled: the first pass runs when the form is shown and each
''' later pass on a timer tick, listing either not-responding processes or all of them as the check
''' box chooses. Changing the box only raises a shared flag for the next pass. Boost opens
''' FrmBoosting as a modal dialog.
''' </summary>
Public Class FrmMain

    Private Sub TmrProcess_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrProcess.Tick, MyBase.Shown
        ' LoadProcesses turns the timer back on when its pass ends.
        TmrProcess.Enabled = False
        If ChkNotResponding.Checked Then
            LoadProcesses(TaskManager_Style.Not_Respodning)
        Else
            LoadProcesses(TaskManager_Style.All)
        End If
    End Sub

    Private Sub ChkNotResponding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNotResponding.CheckedChanged
        ' Nothing is rebuilt here; the next pass sees the flag, rebuilds from empty and clears the
        ' flag, as the tests check.
        bProcessClear = True
    End Sub

    Private Sub BtnBoost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBoost.Click
        ' A form shown with ShowDialog is not disposed when it closes, so Using disposes it once
        ' ShowDialog returns.
        Using frmBoost As New FrmBoosting
            frmBoost.ShowDialog(Me)
        End Using
    End Sub
End Class
