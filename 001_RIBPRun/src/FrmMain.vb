' Starts a companion executable from the application folder when the form loads, reports a
' cancelled elevation prompt or any other launch failure in a message box, then waits about one
' second and ends the application. Text compare mode makes the error-description check
' case-insensitive.
Option Compare Text

Public Class FrmMain

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'start the exe
            Process.Start(Application.StartupPath & "/RAM_Internet_Booster_Pro_Trial.exe")

        Catch ex As Exception

            'display a message that an error occured.
            If Err.Description = "The operation was canceled by the user" Then
                'user clicked no for admin rights
                MsgBox(Application.ProductName & " could not be started as it was canceled by the user.", MsgBoxStyle.Information, Application.ProductName)
            Else
                ' Any failure other than a cancelled prompt offers to open the support page.
                If MsgBox(Application.ProductName & " could not locate the exe file. Please contact support immediately." & vbNewLine & vbNewLine & " Would you like to contact support?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Application.ProductName) = MsgBoxResult.Yes Then
                    Process.Start("http://www.vendor.example/contactus.php")
                End If
            End If

        End Try

        ' The application ends straight after the wait, so the form never stays open.
        WaitForSomeSeconds(1)
        End

    End Sub

    'Here we wait for some seconds for exe
    Sub WaitForSomeSeconds(ByVal lSecondWait As Integer)

        Dim lCurrentTime As String, lWait As Long
        Try
            lCurrentTime = DateTime.Now.TimeOfDay.ToString
            Do
                ' Both times are held as time-of-day strings, so DateDiff parses them back and
                ' returns whole elapsed seconds; past midnight the later time parses smaller and
                ' the result turns negative.
                lWait = DateDiff("s", lCurrentTime, DateTime.Now.TimeOfDay.ToString)
                If lWait >= lSecondWait Then
                    Exit Sub
                End If

                If (InStr(1, lWait.ToString, "-") > 0) Then
                    Exit Sub
                End If
                ' Pumping messages keeps the form responsive during this busy loop.
                Application.DoEvents()
            Loop

        Catch ex As Exception

        End Try

    End Sub


End Class
