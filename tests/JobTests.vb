Imports System.IO

' The jobs of Form1, driven through its controls as a user drives them.
Public Class JobTests
    ''' <summary>
    ''' Every test shares the one Form1 that FormHost.Main opens on first use, so each test puts
    ''' back the check boxes and the tab that it changes.
    ''' </summary>
    Private ReadOnly form As Form1 = FormHost.Main

    <Fact>
    Public Sub Start_OpensMainWindowWithTitleAndIcon()
        Assert.Equal("Ultimate Process Detail & Killer 2.0.2", OnUI(Function() form.Text))
        Assert.True(OnUI(Function() form.Visible))
        Assert.NotNull(OnUI(Function() form.Icon))
    End Sub

    <Fact>
    Public Sub RefreshList_ListsAStartedProcessSortedWithParentAndIcon()
        ' The copy of sleep named "listed" runs for 300 seconds unless it is ended, so the Finally
        ' block kills it.
        Dim p As Process = StartCopy("listed")
        Try
            ' A second click while the worker is still busy leaves that refresh to finish.
            Assert.Equal(0, Act(Sub()
                                    form.Refresh_List.PerformClick()
                                    form.Refresh_List.PerformClick()
                                End Sub))
            ' Act returns once the clicks return, which can be before the worker finishes, so
            ' RefreshList clicks again and waits for ProList to be enabled.
            RefreshList()
            Dim row As ListViewItem = RowOf(p.Id)
            Assert.NotNull(row)
            ' Column 2 holds the executable path, so it must equal the full temporary path of the
            ' copy.
            Assert.Equal(p.StartInfo.FileName, OnUI(Function() row.SubItems(2).Text))
            Dim parent_id As String = Process.GetCurrentProcess.Id.ToString
            ' Process.Start makes the test process the copy's parent, so column 3 holds its ID and
            ' column 4 must equal the text of that parent's own row.
            Assert.Equal(parent_id, OnUI(Function() row.SubItems(3).Text))
            Assert.Equal(OnUI(Function() RowOf(CInt(parent_id)).Text), OnUI(Function() row.SubItems(4).Text))
            Assert.NotEqual("", OnUI(Function() row.SubItems(4).Text))
            ' The row's ImageKey has to name an image in ImageList2, which shows that the icon was
            ' loaded for the row.
            Assert.True(OnUI(Function() form.ImageList2.Images.ContainsKey(row.ImageKey)))

            Dim names As List(Of String) = OnUI(Function() form.ProList.Items.Cast(Of ListViewItem).Select(Function(r) r.Text).ToList)
            ' Each pair of neighbouring names must be in order under String.Compare, so the list
            ' is sorted by process name.
            For i As Integer = 1 To names.Count - 1
                Assert.True(String.Compare(names(i - 1), names(i)) <= 0, names(i - 1) & " before " & names(i))
            Next
            ' With 120 rows, for example, the label must read "No. of process : 120".
            Assert.Equal("No. of process : " & names.Count, OnUI(Function() form.Proc_Count.Text))
            Assert.False(OnUI(Function() form.ToolStripProgressBar1.Visible Or form.ToolStripStatusLabel2.Visible))
        Finally
            p.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub KillSelected_WithDelete_EndsProcessRemovesRowAndDeletesFile()
        Dim p As Process = StartCopy("kill_selected")
        RefreshList()
        ' CheckBox1 is set only for this click and cleared in the same action, so no later test
        ' deletes files; no message box may open.
        Dim dialogs As Integer = Act(Sub()
                                         RowOf(p.Id).Selected = True
                                         form.CheckBox1.Checked = True
                                         form.Kill_Process.PerformClick()
                                         form.CheckBox1.Checked = False
                                     End Sub)
        Assert.Equal(0, dialogs)
        Assert.True(p.WaitForExit(5000))
        Assert.Null(RowOf(p.Id))
        Assert.False(File.Exists(p.StartInfo.FileName))
    End Sub

    <Fact>
    Public Sub DoubleClick_EndsTheRowsProcessOnlyWhenAllowed()
        Dim p As Process = StartCopy("double_click")
        RefreshList()
        Dim double_click As Action = Sub()
                                         RowOf(p.Id).Selected = True
                                         ' A ListView has no PerformClick for a double click, so
                                         ' the protected OnDoubleClick is called through
                                         ' reflection.
                                         GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ProList, {EventArgs.Empty})
                                     End Sub
        Act(double_click)
        ' With AllowDoubleClickTermination unchecked, the double click must leave the process
        ' running for at least 500 ms.
        Assert.False(p.WaitForExit(500))

        Act(Sub() form.AllowDoubleClickTermination.Checked = True)
        Act(double_click)
        Act(Sub() form.AllowDoubleClickTermination.Checked = False)
        Assert.True(p.WaitForExit(5000))
        Assert.Null(RowOf(p.Id))
    End Sub

    <Fact>
    Public Sub KillChecked_EndsCheckedProcessesRemovesRowsAndLogsThem()
        Dim first As Process = StartCopy("checked_one")
        Dim second As Process = StartCopy("checked_two")
        RefreshList()
        Act(Sub()
                RowOf(first.Id).Checked = True
                RowOf(second.Id).Checked = True
                form.ShowDetail.Checked = True
                ' The log lines come from KillProcessClass, whose names come from the list, so
                ' each file name appears as given to StartCopy.
                form.KillCheckedProcess.PerformClick()
                form.ShowDetail.Checked = False
            End Sub)
        Assert.True(first.WaitForExit(5000) And second.WaitForExit(5000))
        Assert.Null(RowOf(first.Id))
        Assert.Null(RowOf(second.Id))
        Dim log As String = OnUI(Function() String.Join(vbLf, form.KillEventListBox.Items.Cast(Of String)))
        Assert.Contains("checked_one (" & first.Id & ") terminated.", log)
        Assert.Contains("checked_two (" & second.Id & ") terminated.", log)
        ' With ShowDetail checked, the form must switch to tab 1 after the kill; the test then
        ' returns to tab 0.
        Assert.Equal(1, OnUI(Function() form.TabControl1.SelectedIndex))
        Act(Sub() form.TabControl1.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub KillChecked_LeavesSystemProcessRunningWhileFilterIsOn()
        ' Naming the copy csrss.exe puts it on the system process list; the test does not touch
        ' the filter box, so it relies on that filter being on.
        Dim p As Process = StartCopy("csrss.exe")
        Try
            RefreshList()
            Act(Sub()
                    RowOf(p.Id).Checked = True
                    form.KillCheckedProcess.PerformClick()
                End Sub)
            Assert.False(p.WaitForExit(500))
            Assert.Contains("csrss.exe (" & p.Id & ") is a system process", OnUI(Function() form.KillEventListBox.Items.Cast(Of String).Last))
        Finally
            p.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub KillChecked_StopsAtAProcessThatCannotBeEnded()
        ' "zz_after" sorts after "ended", so its row comes later in the list, and the stop at
        ' "ended" leaves it unreached.
        Dim ended As Process = StartCopy("ended")
        Dim after As Process = StartCopy("zz_after")
        Try
            RefreshList()
            ' The process ends after the list was read, so its row stays, and ending it by ID
            ' throws, which gives one message box.
            ended.Kill()
            ended.WaitForExit()
            Dim dialogs As Integer = Act(Sub()
                                             RowOf(ended.Id).Checked = True
                                             RowOf(after.Id).Checked = True
                                             form.KillCheckedProcess.PerformClick()
                                             RowOf(ended.Id).Checked = False
                                             RowOf(after.Id).Checked = False
                                         End Sub)
            Assert.Equal(1, dialogs)
            Assert.False(after.HasExited)
            Assert.NotNull(RowOf(ended.Id))
            Assert.NotNull(RowOf(after.Id))
            Assert.Equal("Error at termination Refresh list then Terminate", OnUI(Function() form.KillEventListBox.Items.Cast(Of String).Last))
        Finally
            after.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ClearList_EmptiesTheTerminationLog()
        ' Selecting tab 1 before the click and tab 0 after leaves the shared form on its first tab
        ' for the tests that follow.
        Act(Sub()
                form.KillEventListBox.Items.Add("a line")
                form.TabControl1.SelectedIndex = 1
                form.CLRList.PerformClick()
                form.TabControl1.SelectedIndex = 0
            End Sub)
        Assert.Equal(0, OnUI(Function() form.KillEventListBox.Items.Count))
    End Sub
End Class
