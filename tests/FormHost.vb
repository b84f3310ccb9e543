Imports System.IO
Imports System.Threading

' Runs Form1's default instance on a UI thread of its own, as the program's My.Application does,
' and carries the tests' actions onto that thread.
Module FormHost
    Private form As Form1
    Private ReadOnly lock As New Object

    Function Main() As Form1
        SyncLock lock
            If form Is Nothing Then
                Dim shown As New ManualResetEvent(False)
                Dim ui As New Thread(Sub()
                                         form = My.MyProject.Forms.Form1
                                         AddHandler form.Shown, Sub() shown.Set()
                                         Application.Run(form)
                                     End Sub)
                ui.SetApartmentState(ApartmentState.STA)
                ui.IsBackground = True
                ui.Start()
                Assert.True(shown.WaitOne(60000), "Form1 did not open")
            End If
            Return form
        End SyncLock
    End Function

    Function OnUI(Of T)(ByVal read As Func(Of T)) As T
        Return CType(Main.Invoke(read), T)
    End Function

    ' Runs an action on the UI thread, closes each message box that it opens, and returns how many
    ' it closed.
    Function Act(ByVal action As Action) As Integer
        Dim dialogs As Integer = 0
        Dim done As IAsyncResult = Main.BeginInvoke(action)
        Dim deadline As Date = Now.AddSeconds(30)
        While Not done.IsCompleted
            Assert.True(Now < deadline, "the action did not return")
            Thread.Sleep(200)
            dialogs += OnUI(Function()
                                Dim others = Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList
                                others.ForEach(Sub(f) f.Close())
                                Return others.Count
                            End Function)
        End While
        form.EndInvoke(done)
        Return dialogs
    End Function

    ' Clicks Refresh List and waits until the worker has filled the list.
    Sub RefreshList()
        Act(Sub() form.Refresh_List.PerformClick())
        Dim deadline As Date = Now.AddSeconds(60)
        While Not OnUI(Function() form.ProList.Enabled)
            Assert.True(Now < deadline, "Refresh List did not complete")
            Thread.Sleep(200)
        End While
    End Sub

    Function RowOf(ByVal pid As Integer) As ListViewItem
        Return OnUI(Function() form.ProList.Items.Cast(Of ListViewItem).FirstOrDefault(Function(row) row.SubItems(1).Text = pid.ToString))
    End Function

    ' Starts a copy of sleep under the given file name, so that deleting it harms nothing.
    Function StartCopy(ByVal name As String) As Process
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString)
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, name)
        IO.File.Copy("/bin/sleep", file)
        Process.Start("chmod", "+x " & file).WaitForExit()
        Return Process.Start(file, "300")
    End Function
End Module
