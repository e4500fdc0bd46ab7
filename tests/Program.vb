Imports System.Threading

' The entry point of Sytato.Tests.exe. Form1_Load reads the process's command line (Command()), so the
' tests run in a process started without arguments: tests/run.sh starts this exe, which runs the xunit
' console runner (XUNIT_CONSOLE) in an application domain of its own, results to XUNIT_XML.
' Started with an archive path, it is the host of the command-line test instead: it runs Sytato's own
' entry point under that command line, types SYTATO_TEST_PASSWORD into frmPassword, prints the window
' title and the viewer's rows once the listing is done, and exits.
Module Program

    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Dim runner As String = Environment.GetEnvironmentVariable("XUNIT_CONSOLE")
            Dim domain As AppDomain = AppDomain.CreateDomain("xunit", Nothing, New AppDomainSetup With {.ApplicationBase = Path.GetDirectoryName(runner)})
            Return domain.ExecuteAssembly(runner, {GetType(Program).Assembly.Location, "-noshadow", "-parallel", "none", "-xml", Environment.GetEnvironmentVariable("XUNIT_XML")})
        End If
        Dim watcher As New Thread(AddressOf AnswerAndPrint) With {.IsBackground = True}
        watcher.Start()
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {args})
        Return 0
    End Function

    Private Sub AnswerAndPrint()
        Dim password As frmPassword = CType(WaitForForm("frmPassword"), frmPassword)
        password.Invoke(Sub()
                            password.TextBox1.Text = Environment.GetEnvironmentVariable("SYTATO_TEST_PASSWORD")
                            password.Button1.PerformClick()
                        End Sub)
        Dim viewer As Form1 = CType(WaitForForm("Form1"), Form1)
        While Not CBool(viewer.Invoke(Function() viewer.TextBox1.Text.Contains("OK !")))
            Thread.Sleep(50)
        End While
        viewer.Invoke(Sub()
                          Console.WriteLine(viewer.Text)
                          For Each row As DataGridViewRow In viewer.DataGridView2.Rows
                              Console.WriteLine(String.Join("|", row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value)))
                          Next
                          Application.Exit()
                      End Sub)
    End Sub

    Private Function WaitForForm(name As String) As Form
        Do
            Thread.Sleep(100)
            Try
                Dim found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name AndAlso f.IsHandleCreated AndAlso f.Visible)
                If found IsNot Nothing Then Return found
            Catch ex As InvalidOperationException
                ' The UI thread changed OpenForms while it was read: read it again.
            End Try
        Loop
    End Function

End Module
