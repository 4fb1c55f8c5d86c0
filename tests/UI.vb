Imports System.Collections.Concurrent
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The program's forms, their default instances (My.Forms) and their timers belong to the thread that made
' them, so every test runs on one such thread, in a new working folder laid out as the build lays it.
Friend Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each item As Action In work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub Run(ByVal test As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
                             Directory.CreateDirectory(folder)
                             For Each laid In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory).Where(Function(f) Path.GetFileName(f) Like "[Cc]:\*")
                                 File.Copy(laid, Path.Combine(folder, Path.GetFileName(laid)))
                             Next
                             Directory.SetCurrentDirectory(folder)
                             test()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             My.Forms.Form1 = Nothing
                             My.Forms.Settings = Nothing
                             My.Forms.LoginForm1 = Nothing
                             ' The quit that Application.Exit posts ends here, not the next test's first dialog.
                             Application.DoEvents()
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Lets the program run until the condition holds, ten seconds at the most.
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Assert.True(condition())
    End Sub

    ' Does the action, answering each dialog that it opens; gives back their messages.
    Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String), answered As New HashSet(Of Form)
        Using closer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso answered.Add(f)).ToList()
                                            Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                            seen.Add(If(message Is Nothing, dialog.Text, message.GetValue(dialog)))
                                            dialog.DialogResult = answer
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return seen
    End Function

    ' The blocker's password files as LoginForm1 reads them: each character stands in the key at its own code.
    Sub MakePassword(ByVal password As String)
        Dim key As String = String.Concat(Enumerable.Range(0, 256).Select(Function(i) ChrW(256 + i)))
        File.WriteAllText("C:\Windows\System32\fwlgpc.dll", key)
        File.WriteAllText("C:\Windows\System32\fwlgp.dll", String.Concat(password.Select(Function(c) key(AscW(c)))))
    End Sub

    ' Raises a control's event as the user's mouse or keys would, e.g. Raise(ComboBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter)).
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    Function Browser(ByVal form As Form1) As CustomBrowser
        Return DirectCast(form.TabControl1.SelectedTab.Tag, CustomBrowser)
    End Function

    ' Form1 as the program makes it, shown, with its first page loaded.
    Function Started() As Form1
        Dim form As Form1 = My.Forms.Form1
        form.Show()
        WaitFor(Function() form.TabControl1.TabCount = 1 AndAlso Not Browser(form).IsBusy AndAlso form.ComboBox1.Text <> "")
        Return form
    End Function

    ' Goes to an address from the address bar, as typing it and pressing Enter does.
    Sub Visit(ByVal form As Form1, ByVal address As String)
        form.ComboBox1.Text = address
        Raise(form.ComboBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub
End Module

' A web server on this machine for the test's own pages ("/name" gives the page with that title), over TLS
' when it is given a certificate. It keeps the addresses asked for, and holds each answer back while Held is reset.
Friend Class Server
    Implements IDisposable
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    Public ReadOnly Asked As New ConcurrentQueue(Of String)
    Public ReadOnly Held As New ManualResetEventSlim(True)
    Private ReadOnly certificate As X509Certificate2

    Sub New(Optional ByVal certificate As X509Certificate2 = Nothing)
        Me.certificate = certificate
        listener.Start()
        Dim serving As New Thread(Sub()
                                      Try
                                          Do
                                              Answer(listener.AcceptTcpClient())
                                          Loop
                                      Catch ex As SocketException
                                      End Try
                                  End Sub)
        serving.IsBackground = True
        serving.Start()
    End Sub

    Function Address(ByVal name As String) As String
        Return If(certificate Is Nothing, "http", "https") & "://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/" & name
    End Function

    Private Sub Answer(ByVal client As TcpClient)
        Dim stream As Stream = client.GetStream()
        If certificate IsNot Nothing Then
            Dim secure As New SslStream(stream)
            secure.AuthenticateAsServer(certificate)
            stream = secure
        End If
        Using reader As New StreamReader(stream), writer As New StreamWriter(stream)
            Dim target As String = reader.ReadLine().Split(" "c)(1)
            Do Until reader.ReadLine() = ""
            Loop
            Asked.Enqueue(target)
            Held.Wait()
            Dim page As String = "<html><head><title>" & target.Substring(target.LastIndexOf("/"c) + 1) & "</title></head><body>A test page</body></html>"
            writer.Write("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/html" & vbCrLf & "Content-Length: " & page.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & page)
        End Using
        client.Close()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Held.Set()
        listener.Stop()
    End Sub
End Class
