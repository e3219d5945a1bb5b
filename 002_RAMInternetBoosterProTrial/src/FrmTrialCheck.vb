''' <summary>
''' Trial notice whose caption and message carry the application's product name, set when the form
''' loads.
''' </summary>
Public Class FrmTrialCheck

    Private Sub FrmTrialCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName
        lblTrialCheck.Text = "This trial version of " & Application.ProductName & " has checked your system configuration." & vbNewLine & vbNewLine & _
                             "Boosting needs the full version of " & Application.ProductName & "."
    End Sub
End Class
