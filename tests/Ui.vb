Imports System.Runtime.ExceptionServices
Imports System.Threading

' Runs the tests as Sytato runs: on a UI thread with the Windows Forms message context, with fresh
' default form instances for each test, and answers the modal dialogs the program shows.
Module Ui
    Private ReadOnly answers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly unexpected As New List(Of String)

    ' The default Form1 instance, the one the program's own code (FileOperation, the dialogs) uses.
    ReadOnly Property Window As Form1
        Get
            Return Global.Sytato.My.MyProject.Forms.Form1
        End Get
    End Property

    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    ' Runs body on the one UI thread that all tests share (Mono's message context stays with the first
    ' thread that made it), then closes every window it left open, message boxes of workers too.
    Sub Run(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Pump) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             SyncLock answers
                                 If failure Is Nothing AndAlso unexpected.Count > 0 Then
                                     failure = ExceptionDispatchInfo.Capture(New Exception("Unexpected message box: " & String.Join(", ", unexpected)))
                                 End If
                                 answers.Clear()
                                 unexpected.Clear()
                             End SyncLock
                             For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                 If f.InvokeRequired Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close)) Else f.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Pump()
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, AddressOf AnswerDialogs
        timer.Start()
        For Each action As Action In work.GetConsumingEnumerable()
            action()
        Next
    End Sub

    ' Answers the next window titled title, once it shows, with action (on the window's own thread).
    ' A message box that no test expects is closed, and fails the test.
    Sub Answer(title As String, action As Action(Of Form))
        SyncLock answers
            answers.Add(New KeyValuePair(Of String, Action(Of Form))(title, action))
        End SyncLock
    End Sub

    ' Answers a file dialog by typing the paths into its file name box and pressing Open or Save.
    Sub ChooseFiles(title As String, ParamArray paths As String())
        Answer(title, Sub(f)
                          All(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text =
                              If(paths.Length = 1, paths(0), String.Join(" ", paths.Select(Function(p) """" & p & """")))
                          Click(f, "Open", "Save")
                      End Sub)
    End Sub

    ' Closes the next message box with this caption; the check returned tells whether it was shown.
    Function ExpectMessage(caption As String) As Func(Of Boolean)
        Dim shown As Boolean = False
        Answer(caption, Sub(f)
                            shown = True
                            f.Close()
                        End Sub)
        Return Function() shown
    End Function

    Sub Click(f As Control, ParamArray texts As String())
        All(f).OfType(Of Button)().First(Function(b) texts.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Sub

    Sub ClickLink(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(All(child)))
    End Function

    ' Pumps this thread's messages until condition holds; fails after 60 seconds.
    Sub WaitFor(condition As Func(Of Boolean), Optional what As String = "the condition")
        Dim deadline As DateTime = DateTime.Now.AddSeconds(60)
        While Not condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("Timed out waiting for " & what & " [" & Window.TextBox1.Text & "]")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim action As Action(Of Form) = Nothing
            SyncLock answers
                Dim i As Integer = answers.FindIndex(Function(a) a.Key = f.Text)
                If i < 0 AndAlso f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                    unexpected.Add(f.Text)
                    f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
                End If
                If i < 0 OrElse Not f.Visible Then Continue For
                action = answers(i).Value
                answers.RemoveAt(i)
            End SyncLock
            f.Invoke(Sub() action(f))
        Next
    End Sub

    ' Types the password into frmPassword, which the program has just shown, and presses OK.
    Sub EnterPassword(password As String)
        Dim dialog As frmPassword = Global.Sytato.My.MyProject.Forms.frmPassword
        Assert.True(dialog.Visible)
        dialog.TextBox1.Text = password
        dialog.Button1.PerformClick()
    End Sub

    ' An archive of a.txt ("first file") and b.txt made by Engine with the password "secret".
    ReadOnly Property Fixture As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "two-files.98")

    ' A new empty folder for one test's files.
    Function Scratch() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "sytato-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
