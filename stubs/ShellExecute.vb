' Stand-in for shell execution of a web address, which Mono's Process.Start fails here with "Cannot
' find the specified file": Form1's Diagnostics.Process.Start(info) for a link lands here and hands
' the address to the desktop's opener, xdg-open. Everything else stays System.Diagnostics.Process's
' own. Compiled into the program only off Windows.
Namespace Diagnostics
    Class Process
        Inherits System.Diagnostics.Process

        Public Overloads Shared Function Start(ByVal info As ProcessStartInfo) As System.Diagnostics.Process
            If info.UseShellExecute And info.FileName.StartsWith("http") Then
                Return System.Diagnostics.Process.Start("xdg-open", """" & info.FileName & """")
            End If
            Return System.Diagnostics.Process.Start(info)
        End Function
    End Class
End Namespace
