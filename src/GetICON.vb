''' <summary>
''' The icon associated with a file, for the rows of the process list.
''' </summary>
Public Class GetICON
    ' A path that does not exist throws, and the row is left without an icon.
    Public Shared Function GetFileIcon(ByVal path As String, ByVal small As Boolean) As Icon
        Dim file_icon As Icon = Icon.ExtractAssociatedIcon(path)
        If small Then
            Return New Icon(file_icon, 16, 16)
        End If
        Return New Icon(file_icon, 32, 32)
    End Function
End Class
