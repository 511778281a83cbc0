''' <summary>Conversions and the checks before them, through Form1 with the stand-ins in stubs/.</summary>
Public Class ConversionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test gets its own Form1 and its own
    ''' folder, and Dispose removes both.
    ''' </summary>
    Private ReadOnly main As ObmeRo.Form1 = StartMain()
    ''' <summary>
    ''' A random name keeps one test's files apart from another's. FullName gives the absolute path
    ''' that Choose and MakeInput combine with.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        ' With count:=0, Messages returns as soon as CloseAll does. Its timer still answers, with
        ' OK, any box raised while the forms close. Directory.Delete runs only after that.
        Messages(AddressOf CloseAll, count:=0)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' An empty destination is left empty so that the form's missing-destination check can be
    ''' reached. Any other name is placed inside the test folder. The returned text is the full
    ''' destination path, which later goes to Probe.
    ''' </summary>
    Private Function Choose(ByVal input As String, ByVal destination As String) As String
        main.Controls("strFileselection").Text = input
        main.Controls("strFiledestination").Text = If(destination = "", "", Path.Combine(folder, destination))
        Return main.Controls("strFiledestination").Text
    End Function

    ''' <summary>Converts, answers the message and waits until the form is ready for the next one.</summary>
    Private Function Convert() As List(Of String)
        ' The click handler is called directly, as a click would call it. Messages waits for
        ' exactly one box, which is answered with OK.
        Dim texts As List(Of String) = Messages(Sub() main.PictureBox1_Click(Nothing, EventArgs.Empty))
        ' WaitFor gives up after 60 seconds, so a form that never re-enables the box makes this
        ' return instead of hanging.
        WaitFor(Function() main.Controls("strFileselection").Enabled)
        Return texts
    End Function

    Private Function Probe(ByVal file As String, ByVal entries As String) As String
        ' With -of csv=p=0, ffprobe prints bare values, comma separated, one line per stream or
        ' section. For example, the avi test expects "msmpeg4v2,176,144" then "mp3". The path is
        ' quoted because temp paths may hold spaces.
        Return Run("ffprobe", "-v error " & entries & " -of csv=p=0 """ & file & """")
    End Function

    Private Function Ffmpeg() As Process
        ' process is a private field of Form1. It is read through reflection so tests can check
        ' whether the ffmpeg process has exited.
        Return PrivateField(main, "process")
    End Function

    ''' <summary>Starts converting a long input and returns once progress shows.</summary>
    Private Sub StartLongConversion()
        ' 600 seconds at 2 frames per second of 64x48 gives a long duration with only 1200 small
        ' frames. That leaves time for the test to act while the conversion is still running.
        Choose(MakeInput(folder, 600, "64x48", 2), "long.avi")
        CType(main.Controls("strVideoresolution"), ComboBox).SelectedIndex = 15
        main.PictureBox1_Click(Nothing, EventArgs.Empty)
        ' Progress leaving 0% shows that ffmpeg has started reporting. By then strTime must hold a
        ' value other than n/a.
        WaitFor(Function() main.Controls("strProgress").Text <> "Progress: 0%")
        Assert.NotEqual("n/a", main.Controls("strTime").Text)
    End Sub

    <Fact>
    Public Sub ConvertsToAviWithTheChosenSettings()
        Dim destination As String = Choose(MakeInput(folder, 5), "out.avi")
        CType(main.Controls("strVideoresolution"), ComboBox).SelectedIndex = 2
        CType(main.Controls("strAudiobitrate"), ComboBox).SelectedIndex = 5
        main.Controls("strRecordingtime").Text = "2"
        Dim writesFromOtherThreads As Integer = 0
        ' InvokeRequired is true only when the label was written from a thread other than the UI
        ' thread. The test requires that count to stay 0.
        AddHandler main.Controls("strProgress").TextChanged, Sub(sender, e) If CType(sender, Control).InvokeRequired Then writesFromOtherThreads += 1
        Assert.Equal({"File successfully converted!"}, Convert())
        Assert.Equal(0, writesFromOtherThreads)
        ' Resolution index 2 must yield 176x144 msmpeg4v2 video with mp3 audio. Audio index 5 must
        ' yield 64000 bit/s.
        Assert.Equal("msmpeg4v2,176,144" & vbLf & "mp3" & vbLf, Probe(destination, "-show_entries stream=codec_name,width,height"))
        Assert.Equal("64000" & vbLf, Probe(destination, "-select_streams a -show_entries stream=bit_rate"))
        ' strRecordingtime "2" cuts the 5-second input to about 2 seconds. Math.Round absorbs
        ' container rounding, so 2.04 counts as 2.
        Assert.Equal(2, Math.Round(Val(Probe(destination, "-show_entries format=duration"))))
        ' A successful conversion must leave the file box empty.
        Assert.Equal("", main.Controls("strFileselection").Text)
    End Sub

    <Fact>
    Public Sub SameAsInputPassesTheBitRatesMediaInfoReports()
        ' A comment longer than a pipe's buffer makes MediaInfo's report longer than that, too.
        Dim tagged As String = Path.Combine(folder, "tagged.mp4")
        ' -c copy remuxes without re-encoding, so the streams keep MakeInput's 300k video and 96k
        ' audio rates.
        Run("ffmpeg", "-v error -i """ & MakeInput(folder, 2) & """ -c copy -metadata comment=" & New String("x"c, 70000) & " """ & tagged & """")
        Choose(tagged, "out.avi")
        ' Get_Videodetails runs on a pool thread with a 30-second limit. A read that blocks makes
        ' the assertion fail instead of hanging the run.
        Assert.True(Threading.Tasks.Task.Run(Sub() CallPrivate(main, "Get_Videodetails")).Wait(TimeSpan.FromSeconds(30)))
        ' With index 1 in both lists, the settings must reflect the input's rates. MakeInput's 300
        ' kbit/s video must give a -b value between 200 and 400, and its 96 kbit/s audio must give
        ' "-ab 96" at the end.
        CType(main.Controls("strVideobitrate"), ComboBox).SelectedIndex = 1
        CType(main.Controls("strAudiobitrate"), ComboBox).SelectedIndex = 1
        Dim settings As String = CallPrivate(main, "generate_settings")
        Dim video As Integer = Text.RegularExpressions.Regex.Match(settings, " -b (\d+)k").Groups(1).Value
        Assert.InRange(video, 200, 400)
        Assert.EndsWith(" -ab 96", settings)
    End Sub

    <Fact>
    Public Sub CancelStopsTheConversion()
        StartLongConversion()
        ' Cancelling mid-run must show exactly one message, and ffmpeg must have exited by the
        ' time that message is answered.
        Assert.Equal({"The job has been successfully cancelled!"}, Messages(Sub() main.PictureBox3_Click(Nothing, EventArgs.Empty)))
        Assert.True(Ffmpeg().HasExited)
        WaitFor(Function() main.Controls("strFileselection").Enabled)
        ' Cancel clicked once ffmpeg has finished, while its message shows.
        Choose(MakeInput(folder, 1), "short.avi")
        main.PictureBox1_Click(Nothing, EventArgs.Empty)
        ' The success box is open but unanswered here. Messages collects it, so the assertion
        ' shows that cancelling at this point adds no message of its own.
        WaitFor(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name = "MessageBoxForm"))
        Assert.Equal({"File successfully converted!"}, Messages(Sub() main.PictureBox3_Click(Nothing, EventArgs.Empty)))
        WaitFor(Function() main.Controls("strFileselection").Enabled)
    End Sub

    <Fact>
    Public Sub ClosingDuringAConversionAsksFirst()
        StartLongConversion()
        Dim question As String = "There is still a conversion running. Click OK to cancel the conversion and exit or click CANCEL"
        ' Answering Cancel must keep the form visible and ffmpeg running. The next Close is
        ' answered with the default OK, which must end ffmpeg (waited for up to 10 seconds) and
        ' hide the form.
        Assert.Equal({question}, Messages(AddressOf main.Close, answer:=DialogResult.Cancel))
        Assert.True(main.Visible)
        Assert.False(Ffmpeg().HasExited)
        Assert.Equal({question}, Messages(AddressOf main.Close))
        WaitFor(Function() Ffmpeg().HasExited, 10)
        Assert.True(Ffmpeg().HasExited)
        Assert.False(main.Visible)
    End Sub

    <Fact>
    Public Sub AFailingConversionShowsFfmpegsMessage()
        Dim input As String = Path.Combine(folder, "notes.mp4")
        ' A text file with an mp4 name makes ffmpeg fail. The form must show ffmpeg's own error
        ' text, which contains this phrase.
        File.WriteAllText(input, "no media here")
        Choose(input, "out.avi")
        Assert.Contains("Invalid data found when processing input", Convert().Single())
    End Sub

    <Fact>
    Public Sub ChecksBeforeConverting()
        Dim input As String = MakeInput(folder, 1)
        ' Each step corrects the previous field in turn: empty input, a missing file, an empty
        ' destination, an unknown extension, and a 3gp destination with an unsuitable resolution.
        Choose("", "out.avi")
        Assert.Equal({"Please choose a file!"}, Convert())
        Choose(Path.Combine(folder, "missing.mp4"), "out.avi")
        Assert.Equal({"File doesn't exist!"}, Convert())
        Choose(input, "")
        Assert.Equal({"Please choose a destination!"}, Convert())
        Choose(input, "out.txt")
        Assert.Equal({"Invalid file type in output file"}, Convert())
        Dim destination As String = Choose(input, "out.3gp")
        Assert.Equal({"Please select a 3gp video resolution"}, Convert())
        ' Index 5 must yield h263 at 352x288, as the probe afterwards checks.
        CType(main.Controls("strVideoresolution"), ComboBox).SelectedIndex = 5
        Assert.Equal({"File successfully converted!"}, Convert())
        Assert.StartsWith("h263,352,288", Probe(destination, "-show_entries stream=codec_name,width,height"))
    End Sub

    <Fact>
    Public Sub DigitsOnlyFieldsDropOtherKeys()
        ' OnKeyPress is protected, so it is invoked through reflection. This runs the field's
        ' KeyPress handlers as a real key press would.
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each field As String In {"strMaxfilesize", "strStartposition", "strRecordingtime"}
            ' ChrW(8) is backspace. Digits and backspace must pass (Handled False), while the
            ' letter must be dropped (Handled True).
            For Each key As Char In {"a"c, "7"c, ChrW(8)}
                Dim press As New KeyPressEventArgs(key)
                onKeyPress.Invoke(main.Controls(field), {press})
                Assert.Equal(key = "a"c, press.Handled)
            Next
        Next
    End Sub

End Class
