' Fills and refreshes the main form's process list box with one entry per running process, as
' chosen by the filter style, showing each one's memory use and whether it responds. Memory comes
' from the "Working Set - Private" counter, whose instance is matched to the process by PID, or
' else from WorkingSet64. An entry already listed only gets its description updated; a new one
' gets an icon and is added. Entries not seen in this pass are removed afterwards. The module
' flags bProcessClear, bSortProcess and bProcessCalculating are shared with other code.
Option Compare Text

Imports Telerik.WinControls.UI
Imports System.Drawing
Imports System.Windows.Forms
Imports System

Module ModProcess
    ''' <summary>
    ''' Only the All and Not_Respodning styles list anything; any other value leaves every process
    ''' out, so the list ends up holding only the placeholder item.
    ''' </summary>
    Public Sub LoadProcesses(ByVal TaskManagerStyle As ModGenDec.TaskManager_Style)
        Dim PerfCounter As System.Diagnostics.PerformanceCounter
        Dim aProcess() As System.Diagnostics.Process
        Dim bStartTProc As Boolean, bAccessDenied As Boolean
        ' Keyed by item text, this holds every entry shown or refreshed in this pass, and the
        ' cleanup removes any entry that is missing from it.
        Dim oProcSeen As New Collection
        ' Maps a process ID to its counter instance name, such as "svchost#3".
        Dim oProcInstances As New Dictionary(Of Integer, String)
        Dim iMemUsage As Integer, iProcessIndex As Integer

        ' The outer Catch swallows every error, so this flag is always cleared again at the end.
        bProcessCalculating = True

        Try
            aProcess = System.Diagnostics.Process.GetProcesses
            ' Processes that share a name are the counter instances name, name#1, ...; the ID Process
            ' counter tells which instance is which process.
            Try
                For Each oInstance As System.Diagnostics.InstanceData In New System.Diagnostics.PerformanceCounterCategory("Process").ReadCategory()("ID Process").Values
                    ' The raw value of the ID Process counter is the PID. If a PID occurs twice,
                    ' the later instance name wins.
                    If oInstance.InstanceName <> "_Total" Then oProcInstances(CInt(oInstance.RawValue)) = oInstance.InstanceName
                Next
            Catch ex As Exception
            End Try

            Dim clsProc As System.Diagnostics.Process
            bSortProcess = False

            If bProcessClear Then
                ' Icons are cleared together with the items, so image list indices stay in step
                ' with the items that use them.
                FrmMain.ImgFileIcons.Images.Clear()

                FrmMain.LstBoxProcess.Items.Clear()
                bProcessClear = False
            End If
            For Each clsProc In aProcess
                bAccessDenied = False
                Dim LstBoxItem As New Telerik.WinControls.UI.RadListBoxItem
                Try
                    ' A process started after the counter snapshot is not in the map, so its bare
                    ' process name is used as the instance name. Any failure to create the counter
                    ' is treated as denied access.
                    PerfCounter = New System.Diagnostics.PerformanceCounter("Process", "Working Set - Private", If(oProcInstances.ContainsKey(clsProc.Id), oProcInstances(clsProc.Id), clsProc.ProcessName))
                Catch ex As Exception
                    bAccessDenied = True
                End Try
                Try
                    If bAccessDenied Then
                        ' WorkingSet64 is in bytes, so 5,242,880 bytes shows as 5120K. CInt rounds
                        ' to the nearest whole number.
                        iMemUsage = CInt(clsProc.WorkingSet64 / 1024)
                    Else
                        iMemUsage = CInt(PerfCounter.RawValue / 1024)
                    End If
                Catch ex As Exception
                    iMemUsage = CInt(clsProc.WorkingSet64 / 1024)
                Finally
                    ' The counter is disposed only when it was actually constructed.
                    If Not bAccessDenied Then PerfCounter.Dispose()
                End Try

                bStartTProc = False
                Select Case TaskManagerStyle
                    Case ModGenDec.TaskManager_Style.All
                        bStartTProc = True
                    Case ModGenDec.TaskManager_Style.Not_Respodning
                        If clsProc.Responding = False Then bStartTProc = True
                End Select
                If bStartTProc Then
                    Try
                        ' Items are matched by text such as "notepad (PID: 4321)". With the PID in
                        ' the text, two processes with the same name still get separate entries.
                        Dim LstBoxItemFinded = FrmMain.LstBoxProcess.FindItem(clsProc.ProcessName & " (PID: " & clsProc.Id & ")")
                        If LstBoxItemFinded Is Nothing Then
                            LstBoxItem.Text = clsProc.ProcessName & " (PID: " & clsProc.Id & ")"
                            LstBoxItem.TextImageRelation = TextImageRelation.ImageBeforeText
                            LstBoxItem.BackColor = Color.Black
                            LstBoxItem.TextSeparatorVisibility = Telerik.WinControls.ElementVisibility.Collapsed
                            LstBoxItem.DescriptionText = "Memory Usage: " & iMemUsage & "K, " & _
                                                         "Responding: " & clsProc.Responding & vbNewLine & vbNewLine
                            Try
                                '-- try to get icons for the process (application)
                                GetIcon(clsProc.MainModule.FileName)

                            Catch ex As Exception
                                FrmMain.ImgFileIcons.Images.Add(My.Resources.window)
                            End Try
                            ' This process's icon, or the fallback image, is the last one in the
                            ' image list: it is added only with the process's new item.
                            LstBoxItem.ImageIndex = FrmMain.ImgFileIcons.Images.Count - 1
                            ' The tag holds the process name and PID in one string, separated by
                            ' "^^^^".
                            LstBoxItem.Tag = clsProc.ProcessName & "^^^^" & clsProc.Id
                            LstBoxItem.AutoSize = True
                            FrmMain.LstBoxProcess.Items.Add(LstBoxItem)
                            oProcSeen.Add(LstBoxItem.Text, LstBoxItem.Text)
                            bSortProcess = True
                        Else
                            LstBoxItemFinded.DescriptionText = "Memory Usage: " & iMemUsage & "K, " & _
                                                           "Responding: " & clsProc.Responding & vbNewLine & vbNewLine
                            oProcSeen.Add(LstBoxItemFinded.Text, LstBoxItemFinded.Text)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                bStartTProc = False
                ' Lets the form handle its pending messages between processes, so it keeps
                ' responding during a long scan.
                System.Windows.Forms.Application.DoEvents()
            Next
            If FrmMain.LstBoxProcess.Items.Count <= 0 Then
                Dim LstBoxItem As New Telerik.WinControls.UI.RadListBoxItem
                LstBoxItem.Text = "There are no process to be shown for the selected item."
                LstBoxItem.AutoSize = True
                FrmMain.LstBoxProcess.Items.Add(LstBoxItem)
                FrmMain.lblProcessesCount.Text = "Processes: 0"
            End If
            ' Items(0) always exists here, because an empty list has just been given the
            ' placeholder item; that placeholder alone skips the cleanup below, which removes it
            ' once processes are listed beside it.
            If FrmMain.LstBoxProcess.Items.Count > 1 OrElse InStr(1, FrmMain.LstBoxProcess.Items.Item(0).Text, "There are no process to be shown for the selected item.") <= 0 Then
ReRemove:
                ' RemoveAt shifts the later items down and leaves the loop's upper bound stale.
                ' The GoTo therefore starts the scan again from index 0 after each removal, until
                ' a whole pass removes nothing.
                For iProcessIndex = 0 To FrmMain.LstBoxProcess.Items.Count - 1
                    ' An entry not seen in this pass belongs to a program that has ended.
                    If oProcSeen.Contains(FrmMain.LstBoxProcess.Items(iProcessIndex).Text) = False Then
                        FrmMain.LstBoxProcess.Items.RemoveAt(iProcessIndex)
                        GoTo ReRemove
                    End If
                Next
                ' The count is taken after the cleanup, so it matches the entries that remain.
                FrmMain.lblProcessesCount.Text = "Processes: " & FrmMain.LstBoxProcess.Items.Count
            End If
            If bSortProcess Then
                bSortProcess = False
                ' Runs only when this pass added a new item and at least two items are listed.
                If FrmMain.LstBoxProcess.Items.Count > 1 Then
                    FrmMain.LstBoxProcess.Sorted = Telerik.WinControls.Enumerations.SortStyle.None
                    FrmMain.LstBoxProcess.Refresh()
                End If
            End If
        Catch ex As Exception
        End Try
        bProcessCalculating = False
        ' The process timer is re-enabled after every run, whether it succeeded or failed.
        FrmMain.TmrProcess.Enabled = True
    End Sub
End Module
