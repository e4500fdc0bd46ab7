' Stand-in for Windows' cmd.exe, for the two commands that Sytato's Tools menu runs:
'   cmd.exe /c systeminfo           prints this machine's facts as "Label: value" lines.
'   cmd.exe /c del /q/f/s C:\dir\*  deletes the matching files under dir (and below it with /s).
' Drive C: is the folder named by SYTATO_DRIVE_C; without it nothing is deleted, and nothing outside
' it is ever touched. Any other command is not recognized and exits 1.
Imports System.IO
Imports System.Runtime.InteropServices

Module Cmd

    Function Main(args As String()) As Integer
        If args.Length < 2 OrElse args(0).ToLower() <> "/c" Then
            Console.WriteLine("Sytato cmd.exe stand-in: only /c systeminfo and /c del are known.")
            Return 1
        End If
        Select Case args(1).ToLower()
            Case "systeminfo"
                Return SystemInfo()
            Case "del"
                Return Del(args.Skip(2).ToArray())
            Case Else
                Console.WriteLine("'" & args(1) & "' is not recognized as an internal or external command,")
                Console.WriteLine("operable program or batch file.")
                Return 1
        End Select
    End Function

    Private Function SystemInfo() As Integer
        Dim osName As String = RuntimeInformation.OSDescription
        If File.Exists("/etc/os-release") Then
            For Each line As String In File.ReadAllLines("/etc/os-release")
                If line.StartsWith("PRETTY_NAME=") Then osName = line.Substring(12).Trim(""""c)
            Next
        End If
        Dim processor As String = "Unknown"
        For Each line As String In File.ReadAllLines("/proc/cpuinfo")
            If line.StartsWith("model name") Then
                processor = line.Substring(line.IndexOf(":"c) + 1).Trim()
                Exit For
            End If
        Next
        Dim memoryKb As Long = 0
        For Each line As String In File.ReadAllLines("/proc/meminfo")
            If line.StartsWith("MemTotal:") Then memoryKb = Long.Parse(line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(1))
        Next

        Console.WriteLine()
        Info("Host Name", Environment.MachineName)
        Info("OS Name", osName)
        Info("OS Version", File.ReadAllText("/proc/sys/kernel/osrelease").Trim())
        Info("System Type", RuntimeInformation.OSArchitecture.ToString().ToLower() & "-based PC")
        Info("Processor(s)", Environment.ProcessorCount & " Processor(s) Installed: " & processor)
        Info("Total Physical Memory", (memoryKb \ 1024).ToString("N0") & " MB")
        Return 0
    End Function

    Private Sub Info(label As String, value As String)
        Console.WriteLine((label & ":").PadRight(27) & value)
    End Sub

    ' Mono hands a started program its command line through shell-style parsing, which drops the
    ' backslashes: C:\Windows\Temp\* arrives as C:WindowsTemp*. So the folder is found again by
    ' walking down from the drive folder through the subfolders whose names the path starts with.
    ' What is left must be the file pattern, which begins with a wildcard in every call Sytato makes;
    ' anything else left over names a folder that is not there.
    Private Function Del(args As String()) As Integer
        Dim recursive As Boolean = args.Any(Function(a) a.StartsWith("/") AndAlso a.ToLower().Contains("/s"))
        Dim target As String = args.LastOrDefault(Function(a) Not a.StartsWith("/"))
        Dim drive As String = Environment.GetEnvironmentVariable("SYTATO_DRIVE_C")
        If target Is Nothing Then
            Console.WriteLine("The syntax of the command is incorrect.")
            Return 1
        End If
        If String.IsNullOrEmpty(drive) OrElse Not Directory.Exists(drive) OrElse Not target.StartsWith("C:", StringComparison.OrdinalIgnoreCase) Then
            Console.WriteLine("The system cannot find the path specified.")
            Return 1
        End If

        Dim folder As String = Path.GetFullPath(drive)
        Dim shown As String = "C:"
        Dim rest As String = target.Substring(2).Replace("\", "")
        Do
            Dim names As String() = Directory.GetDirectories(folder).Select(Function(d) Path.GetFileName(d)).
                Where(Function(n) rest.Length > n.Length AndAlso rest.StartsWith(n, StringComparison.OrdinalIgnoreCase)).ToArray()
            If names.Length = 0 Then Exit Do
            Dim name As String = names.OrderByDescending(Function(n) n.Length).First()
            folder = Path.Combine(folder, name)
            shown &= "\" & name
            rest = rest.Substring(name.Length)
        Loop

        If rest.Contains("/") OrElse rest.Contains("..") OrElse Not (rest.StartsWith("*") OrElse rest.StartsWith("?")) Then
            Console.WriteLine("The system cannot find the path specified.")
            Return 1
        End If
        Dim files As String() = Directory.GetFiles(folder, rest, If(recursive, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
        If files.Length = 0 Then Console.WriteLine("Could Not Find " & shown & "\" & rest)
        For Each file As String In files
            Dim name As String = shown & file.Substring(folder.Length).Replace("/"c, "\"c)
            Try
                IO.File.Delete(file)
                Console.WriteLine("Deleted file - " & name)
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Console.WriteLine(name)
                Console.WriteLine("Access is denied.")
            End Try
        Next
        Return 0
    End Function

End Module
