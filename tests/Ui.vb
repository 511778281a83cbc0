<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user would: starts Form1 with the registry value its
''' installer sets, clicks menus, and answers the message boxes (Mono's MessageBoxForm) from a
''' timer that ticks inside their modal loop.
''' </summary>
Module Ui

    ''' <summary>
    ''' Four levels up from the test assembly's output directory.
    ''' </summary>
    Public ReadOnly StubsFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))

    Function StartMain() As ObmeRo.Form1
        ' Written before Form1 is constructed, so anything it reads at start-up already points at
        ' StubsFolder.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Obmero.org").SetValue("Path", StubsFolder)
        Dim main As New ObmeRo.Form1()
        ' Show, unlike ShowDialog, returns at once, so the test keeps control and pumps messages
        ' itself through WaitFor.
        main.Show()
        Return main
    End Function

    Sub ClickMenu(ByVal main As Form, ByVal menu As String, ByVal item As String)
        Dim strip As MenuStrip = main.Controls("MenuStrip1")
        ' First throws InvalidOperationException when no menu has that text, so a renamed menu
        ' fails the test at once.
        Dim dropdown As ToolStripMenuItem = strip.Items.Cast(Of ToolStripMenuItem).First(Function(i) i.Text = menu)
        dropdown.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = item).PerformClick()
    End Sub

    Function OpenForm(ByVal name As String) As Form
        Return Application.OpenForms.Cast(Of Form).First(Function(f) f.Name = name)
    End Function

    Sub CloseAll()
        ' ToList copies the collection first, because closing a form removes it from OpenForms
        ' during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Runs action, then pumps messages until count message boxes have shown (for a minute at most),
    ''' answering each with answer. Returns their texts.
    ''' </summary>
    Function Messages(ByVal action As Action, Optional ByVal count As Integer = 1, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        ' A Windows Forms Timer ticks through the UI message loop, including a message box's modal
        ' loop. Boxes are therefore answered even while action is blocked inside one.
        Dim ticker As New Timer With {.Interval = 50}
        AddHandler ticker.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        ' answered.Add returns False for a box already seen, so a
                                        ' box still open on a later tick is counted and answered
                                        ' only once.
                                        If box.GetType().Name = "MessageBoxForm" AndAlso answered.Add(box) Then
                                            texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                            ' Setting DialogResult on a modal form ends its modal
                                            ' loop, and MsgBox returns answer to its caller.
                                            box.DialogResult = answer
                                        End If
                                    Next
                                End Sub
        ticker.Start()
        action()
        ' With count 0 this returns at once. Otherwise it pumps for up to 60 seconds, after which
        ' texts may hold fewer items and the caller's assertion fails.
        WaitFor(Function() texts.Count >= count)
        ' Disposing stops the ticks, so a box shown later is left for the next Messages call.
        ticker.Dispose()
        Return texts
    End Function

    Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim deadline As Date = Now.AddSeconds(seconds)
        ' DoEvents processes pending UI messages, including timer ticks and invokes from other
        ' threads. The 20 ms sleep keeps the loop from spinning. A condition that is already true
        ' returns without any wait.
        While Not condition() AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Runs a program from Debian's packages and returns what it printed.</summary>
    Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using started As Process = Process.Start(info)
            ' All output is read before WaitForExit. Otherwise a child that fills the stdout pipe
            ' would block while this thread waits for it to exit.
            Dim output As String = started.StandardOutput.ReadToEnd()
            started.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Makes a test video (mpeg4 at 300 kbit/s) with a sine tone (mp2 at 96 kbit/s).</summary>
    Function MakeInput(ByVal folder As String, ByVal seconds As Integer, Optional ByVal size As String = "320x240", Optional ByVal rate As Integer = 25) As String
        Dim input As String = Path.Combine(folder, "in.mp4")
        ' -y overwrites in.mp4, so each call in the same folder replaces the previous input.
        Run("ffmpeg", "-v error -y -f lavfi -i testsrc=duration=" & seconds & ":size=" & size & ":rate=" & rate & " -f lavfi -i sine=duration=" & seconds & ":sample_rate=16000 -c:v mpeg4 -b:v 300k -c:a mp2 -b:a 96k """ & input & """")
        Return input
    End Function

    Function PrivateField(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray arguments() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, arguments)
    End Function

    ''' <summary>Serves body with status to every request on a free port of 127.0.0.1.</summary>
    Function Serve(ByVal body As Byte(), Optional ByVal status As Integer = 200) As HttpListener
        ' Port 0 lets the operating system pick a free port. It is released again so the
        ' HttpListener can take it.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim server As New Threading.Thread(Sub()
                                     Try
                                         ' The loop serves requests until the listener is closed.
                                         ' The HttpListenerException caught below ends the thread
                                         ' quietly.
                                         While listener.IsListening
                                             Dim context As HttpListenerContext = listener.GetContext()
                                             context.Response.StatusCode = status
                                             context.Response.OutputStream.Write(body, 0, body.Length)
                                             context.Response.Close()
                                         End While
                                     Catch ex As HttpListenerException
                                     End Try
                                 End Sub) With {.IsBackground = True}
        server.Start()
        Return listener
    End Function

    Function Address(ByVal listener As HttpListener, ByVal file As String) As String
        ' The prefix already ends in a slash, so the file name is appended directly.
        Return listener.Prefixes.First() & file
    End Function

End Module
