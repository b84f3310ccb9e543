Imports System.Threading

''' <summary>
''' Ends one process for Kill Checked Process and returns the lines that the termination log shows.
''' </summary>
Public Class KillProcessClass
    ' Windows' core processes, which "Enable Process Filter" keeps from being ended.
    Shared system_processes() As String = {"System Idle Process", "System", "smss.exe", "csrss.exe", "wininit.exe", "winlogon.exe", "services.exe", "lsass.exe", "svchost.exe"}

    ' A process that can't be ended throws, and the caller stops at that row.
    Public Shared Function killProcessById(ByVal id As Integer, ByVal deleteFile As Boolean) As ArrayList
        Dim result As New ArrayList
        Dim P_Name As String = Pro_detail.NameByID(id)

        If Form1.EnableProcessFilter.Checked And Array.IndexOf(system_processes, P_Name) >= 0 Then
            result.Add(P_Name & " (" & id & ") is a system process, not terminated while Process Filter is enabled.")
            Return result
        End If

        Dim P_Path As String = Pro_detail.PathByID(id)
        Diagnostics.Process.GetProcessById(id).Kill()
        result.Add(P_Name & " (" & id & ") terminated.")

        If deleteFile Then
            If P_Path = Nothing Or P_Path = "" Then
                result.Add("Path Not Found.")
            ElseIf (My.Computer.FileSystem.FileExists(P_Path)) Then
                ' As in Kill_Process_Click: the pause lets the process release its executable and
                ' the Normal attributes clear read-only before the delete.
                Thread.Sleep(200)
                IO.File.SetAttributes(P_Path, IO.FileAttributes.Normal)
                My.Computer.FileSystem.DeleteFile(P_Path)
                result.Add(P_Path & " deleted.")
            Else
                result.Add("File Does not Exist.")
            End If
        End If
        Return result
    End Function
End Class
