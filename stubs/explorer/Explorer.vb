' Stand-in for Windows' explorer.exe. Sytato runs it as explorer.exe /select,"<path>" to show a
' file in its folder; this prints the folder it was asked to open and the file to select.
Imports System.IO

Module Explorer

    Sub Main(args As String())
        Dim target As String = String.Join(" ", args).Trim()
        If target.StartsWith("/select,", StringComparison.OrdinalIgnoreCase) Then
            Dim file As String = target.Substring("/select,".Length).Trim(""""c)
            Console.WriteLine("Open folder: " & Path.GetDirectoryName(file))
            Console.WriteLine("Select: " & file)
        Else
            Console.WriteLine("Open folder: " & target.Trim(""""c))
        End If
    End Sub

End Module
