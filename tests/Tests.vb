Imports RAM_Internet_Booster_Pro_Trial

''' <summary>
''' Every test works on the one default FrmMain and the module's shared flags, so list items and
''' images left by one pass are still there in the next.
''' </summary>
Public Class Tests

    ' The booster's default FrmMain, the one ModProcess fills.
    Private ReadOnly Property Main As FrmMain
        Get
            Return Global.RAM_Internet_Booster_Pro_Trial.My.MyProject.Forms.FrmMain
        End Get
    End Property

    ''' <summary>
    ''' The text a pass gives a process item, such as "mono (PID: 4321)", which FindItem matches
    ''' exactly.
    ''' </summary>
    Private ReadOnly Property OwnText As String
        Get
            Dim oOwn As Process = Process.GetCurrentProcess()
            Return oOwn.ProcessName & " (PID: " & oOwn.Id & ")"
        End Get
    End Property

    ' A pass as the timer runs it, with the timer left off so it does not tick in the next pass.
    Private Sub Pass(ByVal style As ModGenDec.TaskManager_Style)
        ModProcess.LoadProcesses(style)
        Main.TmrProcess.Enabled = False
    End Sub

    ' Mono names every other managed process after its runtime, so the booster is found by its command line.
    Private Function BoosterIds() As List(Of Integer)
        Dim aIds As New List(Of Integer)
        For Each oProcess As Process In Process.GetProcesses()
            Try
                ' A process that ends between GetProcesses and this read has no cmdline file; the
                ' IOException is swallowed and the process is skipped.
                If IO.File.ReadAllText("/proc/" & oProcess.Id & "/cmdline").Contains("RAM_Internet_Booster_Pro_Trial.exe") Then aIds.Add(oProcess.Id)
            Catch ex As IO.IOException
            End Try
        Next
        Return aIds
    End Function

    ' The boosters started since aBefore was taken, killed so none outlives its test.
    Private Function KillBoostersStartedSince(ByVal aBefore As List(Of Integer)) As List(Of Integer)
        ' Except keeps only the new ids: with {100, 200} before and {100, 200, 305} now, only 305
        ' is killed and returned.
        Dim aStarted As List(Of Integer) = BoosterIds().Except(aBefore).ToList()
        For Each iId As Integer In aStarted
            Process.GetProcessById(iId).Kill()
        Next
        Return aStarted
    End Function

    <Fact>
    Public Sub Launcher_StartsTheBoosterBesideItAndEnds()
        Dim sBuild As String = AppDomain.CurrentDomain.BaseDirectory
        Dim aBefore As List(Of Integer) = BoosterIds()
        ' The quotes keep a build path with spaces as one argument to mono.
        Using oLauncher As Process = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(sBuild, "RIBPRun.exe") & """") With {.UseShellExecute = False})
            Dim bEnded As Boolean = oLauncher.WaitForExit(30000)
            ' The launcher is killed before the assert so that a failing run does not leave it
            ' behind.
            If Not bEnded Then oLauncher.Kill()
            Assert.True(bEnded, "the launcher did not end")
        End Using
        ' Exactly one booster must have been started by the launcher; it is killed here too.
        Assert.Single(KillBoostersStartedSince(aBefore))
    End Sub

    Private Function XdoTool(ByVal sArguments As String) As String
        Using oXdoTool As Process = Process.Start(New ProcessStartInfo("xdotool", sArguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            ' Standard output is read to its end before WaitForExit, so a full pipe cannot block
            ' xdotool while the test waits on it; Trim drops the trailing newline.
            Dim sOut As String = oXdoTool.StandardOutput.ReadToEnd()
            oXdoTool.WaitForExit()
            Return sOut.Trim()
        End Using
    End Function

    <Fact>
    Public Sub Launcher_WithoutTheBooster_AsksAndOnNoEndsWithoutTheBrowser()
        Dim sBuild As String = AppDomain.CurrentDomain.BaseDirectory
        Dim sCopy As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        FileIO.FileSystem.CopyDirectory(sBuild, sCopy)
        ' The launcher runs from a temporary copy of the build that has no booster executable.
        IO.File.Delete(IO.Path.Combine(sCopy, "RAM_Internet_Booster_Pro_Trial.exe"))
        Dim sLog As String = IO.Path.Combine(sCopy, "xdg-open.log")
        Dim oInfo As New ProcessStartInfo("mono", """" & IO.Path.Combine(sCopy, "RIBPRun.exe") & """") With {.UseShellExecute = False}
        oInfo.EnvironmentVariables("PATH") = IO.Path.GetFullPath(IO.Path.Combine(sBuild, "..", "stubs")) & ":" & oInfo.EnvironmentVariables("PATH")
        oInfo.EnvironmentVariables("XDG_OPEN_LOG") = sLog
        Dim aBefore As List(Of Integer) = BoosterIds()
        Try
            Using oLauncher As Process = Process.Start(oInfo)
                Try
                    ' The question is a message box captioned with the launcher's product name.
                    Dim sWindow As String = ""
                    ' Polls for up to about 30 seconds (60 tries of 500 ms), stopping early if the
                    ' launcher exits; the regex matches the name exactly, and only the first
                    ' window id xdotool prints is used.
                    For iTry As Integer = 1 To 60
                        sWindow = XdoTool("search --onlyvisible --name ^RIBPRun$").Split(ControlChars.Lf)(0)
                        If sWindow <> "" OrElse oLauncher.HasExited Then Exit For
                        Threading.Thread.Sleep(500)
                    Next
                    Assert.True(sWindow <> "", "the launcher did not ask")
                    Threading.Thread.Sleep(1000)
                    ' Focus starts on Yes; Tab moves it to No.
                    XdoTool("key --window " & sWindow & " Tab space")
                    Assert.True(oLauncher.WaitForExit(30000), "the launcher did not end")
                    Assert.Equal(0, oLauncher.ExitCode)
                Finally
                    ' Kills the launcher when an assert above fails before it has ended.
                    If Not oLauncher.HasExited Then oLauncher.Kill()
                End Try
            End Using
            ' Answering No must start no booster.
            Assert.Empty(KillBoostersStartedSince(aBefore))
            Assert.True(Not IO.File.Exists(sLog) OrElse IO.File.ReadAllText(sLog) = "", "the browser was opened")
        Finally
            ' The temporary copy is deleted whether the test passes or fails.
            IO.Directory.Delete(sCopy, True)
        End Try
    End Sub

    <Fact>
    Public Sub LoadProcesses_ListsRunningProcessesAndDropsEndedOnes()
        ' The child gives a process with a known name and PID that outlives the first pass.
        Using oChild As Process = Process.Start(New ProcessStartInfo("sleep", "60") With {.UseShellExecute = False})
            Dim sChildText As String = "sleep (PID: " & oChild.Id & ")"
            Pass(ModGenDec.TaskManager_Style.All)
            Dim oOwn = Main.LstBoxProcess.FindItem(OwnText)
            Assert.NotNull(oOwn)
            Assert.StartsWith("Memory Usage: ", oOwn.DescriptionText)
            Assert.NotNull(Main.LstBoxProcess.FindItem(sChildText))
            Assert.Equal("Processes: " & Main.LstBoxProcess.Items.Count, Main.lblProcessesCount.Text)

            ' The image count before the second pass, used below to tell which items this pass
            ' added.
            Dim iImages As Integer = Main.ImgFileIcons.Images.Count
            oChild.Kill()
            oChild.WaitForExit()
            Pass(ModGenDec.TaskManager_Style.All)
            Assert.Null(Main.LstBoxProcess.FindItem(sChildText))
            Assert.Equal("Processes: " & Main.LstBoxProcess.Items.Count, Main.lblProcessesCount.Text)
            ' A refresh adds an image only for each item it adds.
            Dim iAdded As Integer = 0
            For iIndex As Integer = 0 To Main.LstBoxProcess.Items.Count - 1
                ' Only items added in this pass get indexes at or past the old count: with 40
                ' images and two new items at 40 and 41, the list must hold 42.
                If Main.LstBoxProcess.Items(iIndex).ImageIndex >= iImages Then iAdded += 1
            Next
            Assert.Equal(iImages + iAdded, Main.ImgFileIcons.Images.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StyleSwitch_RebuildsTheListFromEmpty()
        Pass(ModGenDec.TaskManager_Style.All)
        Dim oBefore = Main.LstBoxProcess.FindItem(OwnText)

        ' Toggling fires CheckedChanged whichever state the box was in, which raises
        ' bProcessClear.
        Main.ChkNotResponding.Checked = Not Main.ChkNotResponding.Checked
        Assert.True(ModGenDec.bProcessClear)
        Pass(ModGenDec.TaskManager_Style.All)

        Assert.False(ModGenDec.bProcessClear)
        Assert.NotNull(Main.LstBoxProcess.FindItem(OwnText))
        ' A different object proves the item was recreated rather than kept.
        Assert.NotSame(oBefore, Main.LstBoxProcess.FindItem(OwnText))
        ' One image per item holds only if the rebuild also emptied ImgFileIcons.
        Assert.Equal(Main.LstBoxProcess.Items.Count, Main.ImgFileIcons.Images.Count)

        ' A not-responding view that showed none finds some (on Mono no process responds): the
        ' placeholder goes and they are counted.
        Const sNone As String = "There are no process to be shown for the selected item."
        Main.LstBoxProcess.Items.Clear()
        Main.LstBoxProcess.Items.Add(New Telerik.WinControls.UI.RadListBoxItem With {.Text = sNone})
        Pass(ModGenDec.TaskManager_Style.Not_Respodning)
        Assert.Null(Main.LstBoxProcess.FindItem(sNone))
        Assert.NotNull(Main.LstBoxProcess.FindItem(OwnText))
        Assert.Equal("Processes: " & Main.LstBoxProcess.Items.Count, Main.lblProcessesCount.Text)
    End Sub

    <Fact>
    Public Sub Boost_ChecksThenShowsTheTrialNoticeAndCloses_Twice()
        Main.Show()
        Try
            ' Run twice to check that the dialog opens again after the first one was closed and
            ' disposed.
            For iBoost As Integer = 1 To 2
                Dim sOpening As String = Nothing, iProgressOpening As Integer = -1, iProgressAtTrial As Integer = -1
                Dim dStart As Date = Now
                ' A Windows Forms timer ticks on the UI thread, and the modal loop of ShowDialog
                ' keeps handling messages, so this handler runs while PerformClick below is
                ' blocked.
                Using oWatch As New Timer With {.Interval = 50}
                    AddHandler oWatch.Tick,
                        Sub()
                            Dim oBoosting = Application.OpenForms.OfType(Of FrmBoosting)().FirstOrDefault()
                            Dim oTrial = Application.OpenForms.OfType(Of FrmTrialCheck)().FirstOrDefault(Function(f) f.Visible)
                            ' Records the status text and progress only at the first tick that
                            ' finds the boosting dialog.
                            If oBoosting IsNot Nothing AndAlso sOpening Is Nothing Then
                                sOpening = oBoosting.lblBoostingRamStatus.Text
                                iProgressOpening = oBoosting.ProgressBar1.Value
                            End If
                            If oTrial IsNot Nothing Then
                                ' Records the progress at the moment the trial notice is visible;
                                ' it must be 10.
                                iProgressAtTrial = oBoosting.ProgressBar1.Value
                                oTrial.BtnClose.PerformClick()
                            ElseIf oBoosting IsNot Nothing AndAlso (Now - dStart).TotalSeconds > 20 Then
                                oBoosting.Close()
                            End If
                        End Sub
                    oWatch.Start()
                    ' Returns only when FrmBoosting closes, because BtnBoost_Click shows it
                    ' modally.
                    Main.BtnBoost.PerformClick()
                End Using
                Assert.Equal("Checking System Configuration", sOpening)
                Assert.Equal(0, iProgressOpening)
                Assert.Equal(10, iProgressAtTrial)
                ' The watcher only closes the boosting dialog after 20 seconds, so closing the
                ' notice must also have ended the boosting dialog.
                Assert.Empty(Application.OpenForms.OfType(Of FrmBoosting)())
            Next
        Finally
            Main.Close()
        End Try
    End Sub
End Class
