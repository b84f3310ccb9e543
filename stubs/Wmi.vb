' Stand-in for WMI (Windows Management Instrumentation), which Mono does not have: GetObject
' ("winmgmts:") hands a service whose ExecQuery answers the program's Win32_Process query with this
' machine's processes, read from Linux's /proc. Compiled into the program only off Windows.
Imports System.IO

Module WmiStub
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If PathName <> "winmgmts:" Then Return Interaction.GetObject(PathName, [Class])
        Return New WmiService
    End Function

    Declare Function readlink Lib "libc" (ByVal path As String, ByVal buf As Byte(), ByVal size As IntPtr) As IntPtr
End Module

Class WmiService
    Public Function ExecQuery(ByVal query As String) As ArrayList
        If Not query.Equals("Select * from Win32_Process", StringComparison.OrdinalIgnoreCase) Then
            Throw New NotSupportedException("The WMI stand-in answers only ""Select * from Win32_Process"".")
        End If
        Dim processes As New ArrayList
        For Each dir As String In Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Not Integer.TryParse(Path.GetFileName(dir), pid) Then Continue For
            Try
                processes.Add(New Win32_Process(pid))
            Catch ex As IOException
                ' The process ended while it was read.
            End Try
        Next
        Return processes
    End Function
End Class

' One process, with the Win32_Process properties that the program reads, in WMI's units.
Class Win32_Process
    ' Linux counts process times in clock ticks of 1/100 s; WMI in 100-nanosecond units.
    Const TICK As Long = 100000
    Shared ReadOnly boot As Long = CLng(ReadPairs("/proc/stat", " "c)("btime"))

    Public ProcessId, ParentProcessId, ThreadCount, Priority, SessionId, HandleCount As Integer
    Public Name, Caption, Description, Handle, CSName, OSName, WindowsVersion, CreationDate As String
    Public CreationClassName As String = "Win32_Process"
    Public CSCreationClassName As String = "Win32_ComputerSystem"
    Public OSCreationClassName As String = "Win32_OperatingSystem"
    Public KernelModeTime, UserModeTime, PageFaults, WorkingSetSize, VirtualSize, PeakVirtualSize As Long
    Public PageFileUsage, PeakPageFileUsage, PeakWorkingSetSize, PrivatePageCount As Long
    Public ReadOperationCount, ReadTransferCount, WriteOperationCount, WriteTransferCount As Long
    ' Linux has no paged or non-paged kernel pools charged to a process, nor "other" I/O.
    Public QuotaNonPagedPoolUsage, QuotaPagedPoolUsage, QuotaPeakNonPagedPoolUsage, QuotaPeakPagedPoolUsage As Long
    Public OtherOperationCount, OtherTransferCount As Long
    ' WMI leaves these Null where it has no value: an unreadable executable, and properties that
    ' Linux does not keep.
    Public ExecutablePath As Object
    Public InstallDate, Status, MaximumWorkingSetSize, MinimumWorkingSetSize As Object

    Sub New(ByVal pid As Integer)
        Dim dir As String = "/proc/" & pid & "/"
        Dim stat As String = File.ReadAllText(dir & "stat")
        ' The name stands in brackets and may hold spaces; f(i) is field i + 1 of the stat line.
        Name = stat.Substring(stat.IndexOf("(") + 1, stat.LastIndexOf(")") - stat.IndexOf("(") - 1)
        Dim f() As String = (". . " & stat.Substring(stat.LastIndexOf(")") + 2)).Split(" "c)
        Dim memory As Hashtable = ReadPairs(dir & "status", ":"c)
        Dim io As Hashtable = ReadPairs(dir & "io", ":"c)

        ProcessId = pid
        Handle = pid.ToString
        Caption = Name
        Description = Name
        ParentProcessId = CInt(f(3))
        SessionId = CInt(f(5))
        PageFaults = CLng(f(9)) + CLng(f(11))
        UserModeTime = CLng(f(13)) * TICK
        KernelModeTime = CLng(f(14)) * TICK
        Priority = CInt(f(17))
        ThreadCount = CInt(f(19))
        VirtualSize = CLng(f(22))
        WorkingSetSize = Kb(memory, "VmRSS") * 1024
        PeakVirtualSize = Kb(memory, "VmPeak") * 1024
        PeakWorkingSetSize = Kb(memory, "VmHWM")
        PageFileUsage = Kb(memory, "VmSwap")
        PeakPageFileUsage = PageFileUsage
        PrivatePageCount = (Kb(memory, "RssAnon") + PageFileUsage) * 1024
        ReadOperationCount = Kb(io, "syscr")
        WriteOperationCount = Kb(io, "syscw")
        ReadTransferCount = Kb(io, "rchar")
        WriteTransferCount = Kb(io, "wchar")
        Try
            HandleCount = Directory.GetFileSystemEntries(dir & "fd").Length
        Catch ex As UnauthorizedAccessException
        End Try

        Dim buf(4095) As Byte
        Dim length As Integer = readlink(dir & "exe", buf, New IntPtr(buf.Length)).ToInt32
        ExecutablePath = If(length > 0, Text.Encoding.UTF8.GetString(buf, 0, length), DBNull.Value)

        Dim started As Date = New Date(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(boot).AddTicks(CLng(f(21)) * TICK).ToLocalTime
        Dim offset As Integer = CInt(TimeZoneInfo.Local.GetUtcOffset(started).TotalMinutes)
        CreationDate = started.ToString("yyyyMMddHHmmss.ffffff") & If(offset < 0, "-", "+") & Math.Abs(offset).ToString("000")

        CSName = Environment.MachineName
        OSName = Environment.OSVersion.VersionString
        WindowsVersion = Environment.OSVersion.Version.ToString
        InstallDate = DBNull.Value
        Status = DBNull.Value
        MaximumWorkingSetSize = DBNull.Value
        MinimumWorkingSetSize = DBNull.Value
    End Sub

    ' Reads "key: value" lines (or "key value"); a file that can't be read gives an empty table.
    Private Shared Function ReadPairs(ByVal file_name As String, ByVal separator As Char) As Hashtable
        Dim pairs As New Hashtable
        Try
            For Each line As String In File.ReadAllLines(file_name)
                Dim at As Integer = line.IndexOf(separator)
                If at > 0 Then pairs(line.Substring(0, at)) = line.Substring(at + 1).Trim
            Next
        Catch ex As UnauthorizedAccessException
        End Try
        Return pairs
    End Function

    ' The number at the start of a value such as "1234 kB", or 0 where the key is missing.
    Private Shared Function Kb(ByVal pairs As Hashtable, ByVal key As String) As Long
        If Not pairs.ContainsKey(key) Then Return 0
        Return CLng(pairs(key).ToString.Split(" "c)(0))
    End Function
End Class
