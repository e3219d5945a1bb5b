' Shows a short splash form: loading resets the progress bar and starts Timer1, whose tick opens
' FrmTrialCheck as a modal dialog and closes this form when it returns.
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls
Public Class FrmBoosting

    Private Sub FrmBoosting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "RAM / Internet Booster Pro Trial v" + Application.ProductVersion
            lblBoostingRamStatus.Text = "Checking System Configuration"
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0
            Timer1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Turned off first so the tick runs only once.
            Timer1.Enabled = False
            ProgressBar1.Value = 10
            FrmTrialCheck.ShowDialog()
        Catch ex As Exception

        End Try
        ' Placed outside the Try, so the form closes even if showing the dialog throws.
        Me.Close()

    End Sub
End Class
