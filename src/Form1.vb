' Lists running Windows processes and lets the user terminate them, optionally deleting each
' process's executable file as well. A refresh click starts BackgroundWorker1. Its DoWork handler
' queries WMI's Win32_Process class, builds one ListViewItem per process with an icon in
' ImageList2, and stores the items in the shared lvitemCollection. RunWorkerCompleted then copies
' that collection into ProList on the UI thread. Every kill path reads the process ID from subitem
' 1 of a ProList row, kills that process and removes the row, and CheckBox1 decides whether the
' file is deleted too. Kills of checked rows also write their results to KillEventListBox.
Imports System.ComponentModel
Imports System.Threading

Public Class Form1
    ''' <summary>
    ''' Filled only by DoWork and read only by RunWorkerCompleted, so ProList itself is never
    ''' touched from the worker thread.
    ''' </summary>
    Dim lvitemCollection As New ArrayList

    ''' <summary>
    ''' ProList is disabled and the progress indicators are shown here; RunWorkerCompleted
    ''' re-enables the list and hides the indicators again.
    ''' </summary>
    Private Sub Refresh_List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh_List.Click
        ToolStripProgressBar1.Visible = True
        ToolStripStatusLabel2.Visible = True
        ProList.Enabled = False
        ' A click while the worker is still busy leaves the running refresh to finish.
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Pro_detail.get_list()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' On Error Resume Next discards any failure to launch the link, so a click never raises an
        ' error dialog.
        On Error Resume Next
        Dim myhttp As New ProcessStartInfo
        myhttp.FileName = "http://sourceforge.net/users/prisarexsachan/"
        Diagnostics.Process.Start(myhttp)

    End Sub

    Private Sub Kill_Process_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kill_Process.Click

        ' Any run-time error in the block jumps to err1, which removes the first selected row and
        ' asks for a refresh, for example when GetProcessById is given an ID whose process has
        ' already exited.
        On Error GoTo err1
        If ProList.SelectedItems.Count > 0 Then

            ' Column 1 holds the process ID as text, and VB's implicit conversion turns it into
            ' the Integer that GetProcessById expects.
            Dim P_ID As String = ProList.Items(ProList.SelectedIndices(0)).SubItems(1).Text
            Dim P_Path As String = Pro_detail.PathByID(P_ID)

            If CheckBox1.Checked Then
                'second If
                If P_Path = Nothing Or P_Path = "" Then
                    Diagnostics.Process.GetProcessById(P_ID).Kill()
                    MsgBox("Path Not Found.")

                ElseIf (My.Computer.FileSystem.FileExists(P_Path)) Then
                    Diagnostics.Process.GetProcessById(P_ID).Kill()
                    ' The 200 ms pause gives the killed process time to exit before its file is
                    ' touched, because Windows refuses to delete the executable of a running
                    ' process.
                    Thread.Sleep(200)
                    ' Resetting the attributes to Normal first lets a read-only file be deleted.
                    IO.File.SetAttributes(P_Path, IO.FileAttributes.Normal)
                    My.Computer.FileSystem.DeleteFile(P_Path)
                Else
                    Diagnostics.Process.GetProcessById(P_ID).Kill()
                    MsgBox("File Does not Exist.")

                End If

            Else
                Diagnostics.Process.GetProcessById(P_ID).Kill()
            End If

            ' Only the first selected row is acted on, even when several rows are selected.
            ProList.Items(ProList.SelectedIndices(0)).Remove()
        Else
            MsgBox("Select Process first.")
        End If
        Exit Sub
err1:
        ProList.Items(ProList.SelectedIndices(0)).Remove()
        MsgBox("Something  wrong Refresh again.")
    End Sub

    Private Sub ProList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProList.DoubleClick
        ' Termination by double-click is opt-in, so with the box cleared a double-click does
        ' nothing.
        If Not AllowDoubleClickTermination.Checked Then

            Exit Sub

        End If

        Try

            If ProList.SelectedItems.Count > 0 Then

                Dim P_ID As String = ProList.Items(ProList.SelectedIndices(0)).SubItems(1).Text

                Dim P_Path As String
                Try
                    ' Unlike Kill_Process_Click, this handler reads the path from column 2 of the
                    ' row, which DoWork filled from Win32_Process.ExecutablePath.
                    P_Path = ProList.Items(ProList.SelectedIndices(0)).SubItems(2).Text

                    ' A path that is not an existing file, or any failure while reading it,
                    ' becomes Nothing so that only the kill-only branch can run.
                    If My.Computer.FileSystem.FileExists(P_Path) = False Then
                        P_Path = Nothing
                    End If
                Catch ex As Exception
                    P_Path = Nothing
                End Try


                If CheckBox1.Checked Then
                    If P_Path = Nothing Or P_Path = "" Then
                        Diagnostics.Process.GetProcessById(P_ID).Kill()
                        MsgBox("Path Not Found.")

                    ElseIf (My.Computer.FileSystem.FileExists(P_Path)) Then
                        Diagnostics.Process.GetProcessById(P_ID).Kill()
                        Thread.Sleep(200)
                        IO.File.SetAttributes(P_Path, IO.FileAttributes.Normal)
                        My.Computer.FileSystem.DeleteFile(P_Path)
                    Else
                        Diagnostics.Process.GetProcessById(P_ID).Kill()
                        MsgBox("File Does not Exist.")

                    End If

                Else
                    Diagnostics.Process.GetProcessById(P_ID).Kill()
                End If

                ProList.Items(ProList.SelectedIndices(0)).Remove()

            Else
                MsgBox("Select Process first.")
            End If

        Catch ex As Exception
            ProList.Items(ProList.SelectedIndices(0)).Remove()
            MsgBox("Error at termination. Refrresh again then terminate.", MsgBoxStyle.OkOnly, "Error.")
        End Try


    End Sub

    Private Sub AllowDoubleClickTermination_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllowDoubleClickTermination.CheckedChanged
        ' A red background marks the destructive option as active.
        If AllowDoubleClickTermination.Checked Then

            AllowDoubleClickTermination.BackColor = Color.Red
        Else

            AllowDoubleClickTermination.BackColor = Color.Transparent
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then

            CheckBox1.BackColor = Color.Red
        Else

            CheckBox1.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        On Error Resume Next
        Dim myhttp As New ProcessStartInfo
        myhttp.FileName = "http://sourceforge.net/projects/ultmprokill/"
        Diagnostics.Process.Start(myhttp)

    End Sub

    Private Sub KillCheckedProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KillCheckedProcess.Click
        ' With no checked rows the handler warns the user and returns before any kill is
        ' attempted.
        If ProList.CheckedItems.Count <= 0 Then

            MessageBox.Show("Mark CheckBox of process to Terminate.")
            Exit Sub
        Else
            Dim result_list As New ArrayList

            Dim index_list As New ArrayList

            Try

                ' Each index is recorded only after its kill call returns, so an exception
                ' part-way through leaves the rows processed before it to be removed, while later
                ' rows stay in the list.
                For Each index_ As Object In ProList.CheckedIndices

                    ' The results from KillProcessClass.killProcessById are appended as a
                    ' collection, and CheckBox1's state is passed along with the ID.
                    result_list.AddRange(KillProcessClass.killProcessById(CInt(ProList.Items.Item(index_).SubItems(1).Text), CheckBox1.Checked))

                    index_list.Add(index_)
                Next
            Catch ex As Exception

                result_list.Add("Error at termination Refresh list then Terminate")
                MessageBox.Show("Error at termination Refresh list then Terminate", "Termination Error.")
            End Try
            ' Removing from the last recorded index back keeps the earlier indices valid. With
            ' checked rows 2 and 5, removing 5 first leaves row 2 in place, whereas removing 2
            ' first would shift the old row 5 to index 4.
            index_list.Reverse()

            For Each index As Integer In index_list
                ProList.Items(index).Remove()

            Next

            For Each result As String In result_list
                KillEventListBox.Items.Add(result)

            Next
            ' Selecting the last entry scrolls the log to the newest result; on an empty log the
            ' value is -1, which means no selection.
            KillEventListBox.SelectedIndex = KillEventListBox.Items.Count - 1
            If ShowDetail.Checked Then

                TabControl1.SelectTab(TabPage2)
                KillEventListBox.Focus()
            End If


        End If

    End Sub

    Private Sub EnableProcessFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableProcessFilter.CheckedChanged

        ' Disabling the filter needs confirmation. Cancel re-checks the box, which raises
        ' CheckedChanged again and runs the Else branch.
        If Not EnableProcessFilter.Checked Then
            If MsgBox("You are trying to disable process filter." + vbCrLf + _
            "This will not protect you from system process termination." + vbCrLf + _
            "It is highly recommended to Enable Process Filter." + vbCrLf + vbCrLf + _
            "Do you realy want to disable Process Filter ", MsgBoxStyle.OkCancel + _
            MsgBoxStyle.Information, "Confermation") = MsgBoxResult.Ok Then

                EnableProcessFilter.BackColor = Color.Red
            Else
                EnableProcessFilter.Checked = True

                EnableProcessFilter.BackColor = Color.Transparent
            End If

        Else

            EnableProcessFilter.BackColor = Color.Transparent
        End If

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click

        MessageBox.Show("I am highly thankful to Mr. Sam Carter." + vbCrLf + "Who actually convinced me to start this project.", "Thanks..")
    End Sub

    Private Sub CLRList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLRList.Click
        KillEventListBox.Items.Clear()
    End Sub

    ''' <summary>
    ''' End stops the application at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' GetObject binds to WMI through late-bound COM, so objItems and every objItem are Objects
        ' whose properties are resolved by name at run time.
        Dim objWMIService = GetObject("winmgmts:")
        Dim objItems = objWMIService.ExecQuery("Select * from Win32_Process")
        Dim listViewItem As ListViewItem
        ' Both collections are rebuilt from scratch on each refresh, so icons are keyed only by
        ' the process IDs in the current snapshot.
        lvitemCollection.Clear()
        ImageList2.Images.Clear()

        ' An exception anywhere in this loop ends DoWork and is passed to RunWorkerCompleted as
        ' e.Error, leaving lvitemCollection with the items built so far.
        For Each objItem In objItems

            listViewItem = New ListViewItem

            ' Kernel and user times come from Win32_Process in 100-nanosecond units (ticks), so
            ' dividing by the ticks in a second gives seconds.
            Dim proc_time As Single = (CSng(objItem.KernelModeTime) + CSng(objItem.UserModeTime)) / TimeSpan.TicksPerSecond

            listViewItem.Text = objItem.Name
            ' The order of these subitems defines the columns: 1 is the process ID read by every
            ' kill handler, 2 is the path read on double-click, and 3 and 4 are the parent ID and
            ' parent name.
            With listViewItem.SubItems
                .Add(objItem.ProcessID)
                .Add(objItem.executablepath.ToString)
                .Add(objItem.ParentProcessId)
                .Add(Pro_detail.NameByID(objItem.ParentProcessId))
                .Add(objItem.ThreadCount)
                .Add(objItem.Priority)

                ' For example, 15,000,000 kernel ticks plus 5,000,000 user ticks make 20,000,000,
                ' which divided by 10,000,000 gives 2 seconds.
                .Add(proc_time)
                .Add(objItem.PageFileUsage)
                .Add(objItem.PageFaults)

                .Add(objItem.WorkingSetSize)
                .Add(objItem.CreationDate.ToString)
                .Add(objItem.Caption)
                .Add(objItem.CreationClassName)
                .Add(objItem.CSCreationClassName)
                .Add(objItem.CSName)
                .Add(objItem.Description)
                .Add(objItem.Handle)
                .Add(objItem.HandleCount)
                .Add(objItem.InstallDate.ToString)
                .Add(objItem.KernelModeTime)
                .Add(objItem.MaximumWorkingSetSize.ToString)
                .Add(objItem.MinimumWorkingSetSize.ToString)
                .Add(objItem.Name)
                .Add(objItem.OSCreationClassName)
                .Add(objItem.OSName)
                .Add(objItem.OtherOperationCount)
                .Add(objItem.OtherTransferCount)
                .Add(objItem.PeakPageFileUsage)
                .Add(objItem.PeakVirtualSize)
                .Add(objItem.PeakWorkingSetSize)
                .Add(objItem.PrivatePageCount)
                .Add(objItem.QuotaNonPagedPoolUsage)
                .Add(objItem.QuotaPagedPoolUsage)
                .Add(objItem.QuotaPeakNonPagedPoolUsage)
                .Add(objItem.QuotaPeakPagedPoolUsage)
                .Add(objItem.ReadOperationCount)
                .Add(objItem.ReadTransferCount)
                .Add(objItem.SessionId)
                .Add(objItem.Status.ToString)
                .Add(objItem.UserModeTime)
                .Add(objItem.VirtualSize)
                .Add(objItem.WindowsVersion)
                .Add(objItem.WriteOperationCount)
                .Add(objItem.WriteTransferCount)
            End With

            Dim p_id As Integer = objItem.ProcessID
            Dim p_path As String = objItem.executablepath.ToString

            Try
                ' Exit Try skips the Add when an image for this ID already exists, but the Finally
                ' block still runs, so ImageKey is set in either case.
                For Each key In ImageList2.Images.Keys
                    If key = p_id.ToString Then

                        Exit Try
                    End If
                Next

                ' Icon failures are swallowed by the empty Catch; the item keeps an ImageKey with
                ' no matching image and is then shown without an icon.
                ImageList2.Images.Add(p_id.ToString, GetICON.GetFileIcon(p_path, True).ToBitmap)
            Catch ex As Exception

            Finally
                listViewItem.ImageKey = p_id.ToString
            End Try

            lvitemCollection.Add(listViewItem)


        Next
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProList.Enabled = True
        ' Clearing first makes the list show only the latest snapshot rather than adding to the
        ' old rows.
        ProList.Items.Clear()

        For Each item As ListViewItem In lvitemCollection
            ProList.Items.Add(item)
        Next

        ' Assigning Ascending sorts the rows by process name once. Setting it back to None keeps
        ' that order while leaving the list unsorted for later additions.
        ProList.Sorting = SortOrder.Ascending
        ProList.Sorting = SortOrder.None
        Proc_Count.Text = "No. of process : " & ProList.Items.Count

        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel2.Visible = False
        ' Any error is shown only after the list is filled, so the rows built before the failure
        ' are still displayed.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.OkOnly, "Error.")
    End Sub
End Class
