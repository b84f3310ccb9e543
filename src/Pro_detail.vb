''' <summary>
''' Table of the running processes (ID, name and executable path), read through WMI's
''' Win32_Process the way Form1 reads the list.
''' </summary>
Module Pro_detail
    Dim pro_names As New Hashtable
    Dim pro_paths As New Hashtable

    Public Sub get_list()
        Dim objWMIService = GetObject("winmgmts:")
        Dim objItems = objWMIService.ExecQuery("Select * from Win32_Process")
        Dim names As New Hashtable
        Dim paths As New Hashtable

        For Each objItem In objItems
            names(CInt(objItem.ProcessId)) = objItem.Name.ToString
            paths(CInt(objItem.ProcessId)) = objItem.ExecutablePath.ToString
        Next
        ' The new tables replace the old ones whole, so a lookup from the worker never sees a
        ' table half read.
        pro_names = names
        pro_paths = paths
    End Sub

    ' A process started after the table was read is not in it, so a lookup that misses reads the
    ' table again once; a process that has ended has no name and no path.
    Public Function NameByID(ByVal id As Integer) As String
        If Not pro_names.ContainsKey(id) Then get_list()
        Return pro_names(id) & ""
    End Function

    Public Function PathByID(ByVal id As Integer) As String
        If Not pro_paths.ContainsKey(id) Then get_list()
        Return pro_paths(id)
    End Function
End Module
