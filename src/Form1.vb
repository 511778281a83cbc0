' Converts a media file by running the command-line tools MediaInfo and ffmpeg from a folder read
' from the registry when the form loads. Picking an input runs MediaInfo at once to record the
' source's video and audio bitrates. Clicking the convert image checks both paths, locks the
' inputs and starts a worker thread. That thread builds ffmpeg arguments from the form, runs
' ffmpeg, reads the duration and progress from its stderr and sends updates to the UI thread
' through Invoke. One shared Process object serves each launch, the cancel click and the closing
' prompt, while the cancelled and nomessage flags tell the worker how to report the end of a job.
Imports System
Imports System.Threading
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.Net
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Matches SetProg, so the worker can pass one stderr line and the total duration in seconds
    ''' through Invoke.
    ''' </summary>
    Delegate Sub SetProgress(ByVal Progress As String, ByVal totalseconds As Double)
    ''' <summary>
    ''' Matches make_clean, so the worker can ask the UI thread to reset the form.
    ''' </summary>
    Delegate Sub makeclean()
    ''' <summary>
    ''' Reused for every launch, so Get_Videodetails, Start_ffmpeg, PictureBox3_Click and
    ''' Form1_FormClosing all act on whichever tool was started last.
    ''' </summary>
    Dim process As New Process()
    ''' <summary>
    ''' Set by the cancel click and read by the worker only when ffmpeg exits with a nonzero code,
    ''' to choose the cancel message over the error text; make_clean clears it.
    ''' </summary>
    Dim cancelled As Boolean = False
    ''' <summary>
    ''' Set when the user confirms closing during a job; the worker then skips progress updates and
    ''' its final error box and cleanup.
    ''' </summary>
    Dim nomessage As Boolean = False
    Dim regKey As RegistryKey
    ''' <summary>
    ''' Folder that must hold both MediaInfo.exe and ffmpeg.exe; each launch also uses it as the
    ''' working directory.
    ''' </summary>
    Dim strFfmpegpath As String
    ''' <summary>
    ''' Bare number of Kbps taken from MediaInfo, or empty when none was found; generate_settings
    ''' uses it for the "same as input" choice.
    ''' </summary>
    Dim inputVideobitrate As String
    Dim inputAudiobitrate As String
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Long)
    ''' <summary>
    ''' Compared as plain text with the version in the update feed, so any difference at all is
    ''' reported as a new version.
    ''' </summary>
    Public strVersion As String = "0.6"

    ''' <summary>
    ''' Runs MediaInfo synchronously on the UI thread and keeps the first and second "N Kbps"
    ''' figures after the video section marker as the video and audio bitrates.
    ''' </summary>
    Private Sub Get_Videodetails()

        Dim arg As String
        Dim strMediainfo As String = strFfmpegpath & "\MediaInfo.exe"
        arg = """" & strFileselection.Text & """"

        With process.StartInfo
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .FileName = strMediainfo
            .Arguments = arg
            .WorkingDirectory = strFfmpegpath
        End With

        process.Start()

        Dim videooutput_error As Boolean = False
        ' All of stdout is read before WaitForExit, so MediaInfo cannot stall on a full output
        ' pipe while this thread waits for it.
        Dim report As String = process.StandardOutput.ReadToEnd
        process.WaitForExit()
        Dim splitarray
        ' Text after the first "Video #0" marker is treated as the video section. With no marker,
        ' index 1 throws and both bitrates are cleared, so no earlier file's values are used.
        splitarray = Regex.Split(report, "Video #0")

        'check 
        Try
            report = splitarray(1)
        Catch ex As System.IndexOutOfRangeException
            videooutput_error = True
            inputVideobitrate = ""
            inputAudiobitrate = ""
        End Try

        If videooutput_error = False Then

            Try

                ' A failed match yields an empty group, so a missing figure leaves the bitrate
                ' empty. For a section containing "850 Kbps" and later "128 Kbps", video becomes
                ' 850 and NextMatch, which searches on after the first match, gives audio 128.
                inputVideobitrate = Regex.Match(report, "(\d+) Kbps").Groups(1).ToString
                inputAudiobitrate = Regex.Match(report, "(\d+) Kbps").NextMatch().Groups(1).ToString

            Catch ex As ArgumentNullException

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Dir returns the bare name of a matching file or an empty string, so equality with the last
    ''' path segment means the file exists. For "C:\v\clip.avi", Dir gives "clip.avi", the split's
    ''' last element is "clip.avi" and the result is True. Each failure shows its own message box.
    ''' </summary>
    Public Function Check_Fileselection(ByVal strFilename As String) As Boolean

        'Checks if the input file does exist

        If strFilename <> "" Then
            Dim strTemp As String = Dir(strFilename)
            Dim arrstrFilename() As String = Split(strFilename, Path.DirectorySeparatorChar)

            If strTemp = arrstrFilename(arrstrFilename.GetUpperBound(0)) Then
                'File does exist
                Return True
            Else
                MsgBox("File doesn't exist!", MsgBoxStyle.OkOnly, "Error")
                Return False
            End If

        Else
            MsgBox("Please choose a file!", MsgBoxStyle.OkOnly, "Error")
            Return False
        End If

    End Function

    ''' <summary>
    ''' The extension is the text after the last dot of the destination box and must be one of the
    ''' listed types, compared without regard to case; 3gp also needs one of four resolutions.
    ''' </summary>
    Public Function Check_Filedestination(ByVal strFilename As String) As Boolean

        If strFilename <> "" Then

            'Checks if the filetype is correct

            Dim OutputFile As String = strFiledestination.Text
            Dim filetypeindex As Integer
            Dim arrstrFilename() As String = Split(OutputFile, ".", , vbTextCompare)
            ' The entries must stay in alphabetical order, because BinarySearch only finds items
            ' in a sorted list; a type added out of order may be rejected.
            Dim arrFiletype As New ArrayList()

            arrFiletype.Add("3gp")
            arrFiletype.Add("avi")
            arrFiletype.Add("flv")
            arrFiletype.Add("m4v")
            arrFiletype.Add("mov")
            arrFiletype.Add("mp3")
            arrFiletype.Add("mp4")
            arrFiletype.Add("mpeg")
            arrFiletype.Add("mpg")
            arrFiletype.Add("ogg")
            arrFiletype.Add("rm")
            arrFiletype.Add("wav")
            arrFiletype.Add("wma")
            arrFiletype.Add("wmv")

            ' For "out.MP4" the piece "MP4" is found through the case-insensitive comparer. A name
            ' with no dot gives the whole text as its extension, which is not found and is
            ' rejected.
            filetypeindex = arrFiletype.BinarySearch(arrstrFilename(arrstrFilename.GetUpperBound(0)), New System.Collections.CaseInsensitiveComparer)

            If filetypeindex >= 0 Then

                'Check if output filetype is 3gp

                    Dim arr3gp As New ArrayList

                    ' These are strVideoresolution indices and must stay ascending for the
                    ' BinarySearch below. Through arrValues in generate_settings they mean 128x96,
                    ' 176x144, 352x288 and 704x576.
                    arr3gp.Add(1)
                    arr3gp.Add(2)
                    arr3gp.Add(5)
                    arr3gp.Add(8)

                If arrstrFilename(arrstrFilename.GetUpperBound(0)) = "3gp" And arr3gp.BinarySearch(strVideoresolution.SelectedIndex) < 0 Then

                    'The output filetype is 3gp
                    MsgBox("Please select a 3gp video resolution")
                    Return False

                Else

                    'File type is correct
                    Return True

                End If

            Else

                'Okay, that filetype aint fit for converting. right? :)
                MsgBox("Invalid file type in output file")
                Return False

            End If


        Else
            MsgBox("Please choose a destination!", MsgBoxStyle.OkOnly, "Error")
            Return False
        End If

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.ShowDialog()
        strFileselection.Text = OpenFileDialog1.FileName
        Get_Videodetails()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SaveFileDialog1.ShowDialog()
        strFiledestination.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources.convert_shining
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.convert_normal
    End Sub

    Private Sub PictureBox2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.help_shining
    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.help_normal
    End Sub

    ''' <summary>
    ''' And evaluates both checks, so a missing source and a bad destination can each show a message
    ''' box in one click.
    ''' </summary>
    Public Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        'Starting the conversion process

        If Check_Fileselection(strFileselection.Text) = True And Check_Filedestination(strFiledestination.Text) = True Then

            ' The convert image gives way to the cancel image, and the inputs are locked so the
            ' worker reads settings that cannot change during the job.
            PictureBox1.Visible = False
            PictureBox3.Visible = True
            strVideoresolution.Enabled = False
            strMaxfilesize.Enabled = False
            strAudiobitrate.Enabled = False
            strVideobitrate.Enabled = False
            strStartposition.Enabled = False
            strRecordingtime.Enabled = False
            strFileselection.Enabled = False
            strFiledestination.Enabled = False
            Button1.Enabled = False
            Button2.Enabled = False

            ' The worker blocks on ffmpeg's stderr, so it runs off the UI thread; a new Thread is
            ' a foreground thread, so the process stays alive until the worker ends.
            Dim t As New Thread(AddressOf Start_ffmpeg)
            t.Start()

        End If

    End Sub

    ''' <summary>
    ''' Builds the command, starts ffmpeg, finds the total duration, streams progress lines and
    ''' finally reports by exit code. It reads form controls from the worker thread.
    ''' </summary>
    Public Sub Start_ffmpeg()

        'Start ffmpeg

        Dim arg As String
        Dim icount As Integer
        ' This must come before the control reads below, because generate_settings turns off the
        ' cross-thread check that would otherwise reject them.
        Dim settings As String = generate_settings()
        Dim strFfmpeg As String = strFfmpegpath & "\ffmpeg.exe"
        ' For input C:\a.avi and output C:\b.mpg this gives -y -i "C:\a.avi" -acodec mp3 -r 25
        ' "C:\b.mpg"; -y lets ffmpeg overwrite an existing destination without asking.
        arg = "-y -i """ & strFileselection.Text & """ " & settings & " """ & strFiledestination.Text & """"

        With process.StartInfo
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .FileName = strFfmpeg
            .Arguments = arg
            .WorkingDirectory = strFfmpegpath
        End With

        process.Start()

        icount = 0
        Dim show As String = ""
        Dim breaked As Boolean = False
        Dim hours As String = "0"
        Dim mins As String = "0"
        Dim secs As String = "0"
        Dim msecs As String = "0"
        Dim tmp As String = ""
        Dim totalsecondsperc As Double
        ' Scans at most 11 stderr lines for the "Duration: h:m:s.f" header and stops at the first
        ' nonzero total, or at the end of the output, so tmp keeps ffmpeg's last line.
        While breaked = False And (icount <= 10) And Not process.StandardError.EndOfStream

            tmp = process.StandardError.ReadLine

            If Not process.HasExited Then

                'get input video duration
                hours = Regex.Match(tmp, "Duration:\s(\d+):(\d+):(\d+)\.(\d)").Groups(1).ToString()
                mins = Regex.Match(tmp, "Duration:\s(\d+):(\d+):(\d+)\.(\d)").Groups(2).ToString()
                secs = Regex.Match(tmp, "Duration:\s(\d+):(\d+):(\d+)\.(\d)").Groups(3).ToString()
                msecs = Regex.Match(tmp, "Duration:\s(\d+):(\d+):(\d+)\.(\d)").Groups(4).ToString()

            End If

            ' The example above gives 3600*0 + 60*1 + 30 + 0.5 = 90.5 seconds. With no header,
            ' Val("0.") is 0, so the total stays zero and the scan continues.
            totalsecondsperc = 3600 * Val(hours) + 60 * Val(mins) + Val(secs) + Val("0." & msecs)
            If totalsecondsperc <> 0 Then
                breaked = True
            Else
                breaked = False
            End If
            icount = icount + 1
        End While

        ' A typed recording time replaces the duration as the 100% mark, matching the -t limit
        ' passed to ffmpeg.
        If strRecordingtime.Text <> "" Then
            totalsecondsperc = strRecordingtime.Text()
        End If

        ' This first line is sent at the top of the loop below, so each line is shown before the
        ' next one is read; the line read last is stored but not shown.
        Dim outputline As String = process.StandardError.ReadLine
        Dim all As String = outputline + vbCrLf

        ' A zero total means neither a duration nor a recording time was found, so no percentage
        ' can be worked out and ffmpeg is stopped.
        If totalsecondsperc <> 0 Then
            ' Every stderr line goes to SetProg for display on the UI thread, until the form is
            ' closing. All lines are also collected in all so the error branch can show ffmpeg's
            ' last message.
            While Not process.StandardError.EndOfStream
                ' Invoke waits until SetProg has finished on the UI thread before the next line is
                ' read.
                If nomessage = False Then Invoke(New SetProgress(AddressOf SetProg), outputline, totalsecondsperc)
                outputline = process.StandardError.ReadLine
                all = all + outputline + vbCrLf
            End While
        Else
            ' ffmpeg may end between HasExited and Kill, and Kill then throws one of these.
            Try
                If Not process.HasExited Then
                    process.Kill()
                End If
            Catch ex As InvalidOperationException
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End If

        ' Whatever stderr still holds is read before WaitForExit, so ffmpeg cannot stall on a full
        ' pipe.
        all = all + process.StandardError.ReadToEnd
        process.WaitForExit()

        ' The exit code is checked first, so a job that ended normally just before a cancel click
        ' still reports success.
        If process.ExitCode = 0 Then

            Invoke(New Action(Sub()
                                  ProgressBar1.Value = 100
                                  strProgress.Text = "Progress: 100%"
                              End Sub))
            ' The message box shows from the worker thread, and the form is reset only after the
            ' user dismisses it.
            MsgBox("File successfully converted!")
            Invoke(New makeclean(AddressOf make_clean))

        ElseIf cancelled = True Then

            MsgBox("The job has been successfully cancelled!")
            Invoke(New makeclean(AddressOf make_clean))

        Else

            ' After a confirmed close, no box is shown and the form is not reset.
            If nomessage = False Then

                Dim displaystring As String
                Dim arrdisplay As String()

                ' tmp holds the last line from the duration scan and all holds every later line;
                ' show is still empty here.
                displaystring = show + tmp + all

                If displaystring = "" Then
                    displaystring = "Unknown error occured! Your input file might be corrupt."
                Else

                    arrdisplay = displaystring.Split(vbCrLf)

                    Try
                        ' Takes the element two before the last piece. With fewer than three
                        ' pieces the index is out of range, and the whole text is shown.
                        displaystring = arrdisplay(arrdisplay.GetUpperBound(0) - 2)
                    Catch ex As System.IndexOutOfRangeException

                    End Try


                End If

                MsgBox(displaystring)
                Invoke(New makeclean(AddressOf make_clean))

            End If

        End If

    End Sub

    ''' <summary>
    ''' Undoes everything PictureBox1_Click locked, clears both paths and the statistics, and clears
    ''' cancelled so the next job starts fresh.
    ''' </summary>
    Public Sub make_clean()

        ' The worker thread calls this through Invoke, so it writes to the form on the UI thread.
        CheckForIllegalCrossThreadCalls = False
        strFrame.Text = "n/a"
        strFilesize.Text = "n/a"
        strBitrate.Text = "n/a"
        strTime.Text = "n/a"
        strFileselection.Text = ""
        strFiledestination.Text = ""
        ProgressBar1.Value = 0
        strVideoresolution.Enabled = True
        strMaxfilesize.Enabled = True
        strAudiobitrate.Enabled = True
        strVideobitrate.Enabled = True
        strStartposition.Enabled = True
        strRecordingtime.Enabled = True
        PictureBox3.Visible = False
        PictureBox1.Visible = True
        strProgress.Text = "Progress: 0%"
        strFileselection.Enabled = True
        strFiledestination.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        cancelled = False


    End Sub

    ''' <summary>
    ''' Each field changes only when its pattern matches, so lines that are not progress lines leave
    ''' the display as it is. Only a plain seconds value such as "time=10.00" matches the time
    ''' pattern. With 90.5 total seconds, 100/90.5*10 is about 11.05, which becomes 11%.
    ''' </summary>
    Private Sub SetProg(ByVal Progress As String, ByVal totalseconds As Double)

        CheckForIllegalCrossThreadCalls = False
        'All the data goes through here

        Dim newbitrate As String
        Dim newframe As String = Regex.Match(Progress, "frame=\s*(\d+)").Groups(1).ToString()
        If newframe <> "" Then strFrame.Text = newframe

        Dim newsize As String = Regex.Match(Progress, "size=\s*(\d+)").Groups(1).ToString()
        If newsize <> "" Then strFilesize.Text = newsize & " kb"

        newbitrate = Regex.Match(Progress, "bitrate=\s*(\d+\.\d+)").Groups(1).ToString()
        If newbitrate <> "" Then strBitrate.Text = newbitrate & " kbit/s"

        Dim newtime As String = Regex.Match(Progress, "time=\s*(\d+\.\d+)").Groups(1).ToString()
        If newtime <> "" Then
            strTime.Text = newtime & " s"
            Try
                Dim percent As Integer = ((100 / totalseconds) * Val(newtime))
                ' Output that runs past the expected duration is held at 100%, the progress bar's
                ' maximum.
                If percent > 100 Then percent = 100
                ProgressBar1.Value = percent
                strProgress.Text = "Progress: " & percent & "%"
            Catch ex As System.OverflowException

            End Try
        End If

    End Sub

    ''' <summary>
    ''' cancelled is set before Kill, so when ffmpeg exits with a nonzero code the worker shows the
    ''' cancel message. The inputs stay locked until the worker calls make_clean.
    ''' </summary>
    Public Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

        'Cancels the conversion process

        PictureBox3.Visible = False
        PictureBox1.Visible = True
        cancelled = True
        ' ffmpeg may have ended already, and Kill then throws one of these.
        Try
            process.Kill()
        Catch ex As InvalidOperationException
        Catch ex As System.ComponentModel.Win32Exception
        End Try

    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseEnter
        PictureBox3.Image = My.Resources.abort_shining
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.abort_normal
    End Sub

    ''' <summary>
    ''' Starts from fixed codec options chosen by the destination's extension, then adds an option
    ''' for each control that holds a value; the result goes between the input and output paths.
    ''' </summary>
    Private Function generate_settings() As String

        'Generates Video & audio settings depending on the selected outputformat

        CheckForIllegalCrossThreadCalls = False

        Dim settings_argument As String = ""
        Dim arrstrFilename As String() = Split(strFiledestination.Text, ".", , vbTextCompare)
        ' For "clip.flv" the extension is "flv", which gives "-acodec mp3 -ar 22050 ".
        Dim outputfiletype As String = arrstrFilename(arrstrFilename.GetUpperBound(0))

        Select Case outputfiletype

            Case "3gp"

                settings_argument = "-acodec aac -ac 1 "

            Case "mpg"

                settings_argument = "-acodec mp3 -r 25 "

            Case "flv"

                settings_argument = "-acodec mp3 -ar 22050 "

            Case "avi"

                settings_argument = "-vcodec msmpeg4v2 -acodec mp3 "

            Case "wmv"

                settings_argument = "-acodec wmav2 "

            Case Else

                settings_argument = " "

        End Select

        ' Index 0 stands for no change. The order must match the items of strVideoresolution and
        ' the 3gp indices in Check_Filedestination.
        Dim arrValues() As String = {0, "128x96", "176x144", "208x160", "320x240", "352x288", "352x240", "640x480", "704x576", "720x480", "720x576", "800x600", "852x480", "1024x768", "1280x720", "1920x1080"}

        If strVideoresolution.SelectedIndex <> 0 And strVideoresolution.SelectedIndex <> -1 Then
            'change Video resolution
            settings_argument = settings_argument & " -s " & arrValues(strVideoresolution.SelectedIndex)
        End If

        ' Index 0 means no change and index 1 means the same as the input. Typed text such as
        ' "800" passes the first test even with no item selected and gives " -b 800k".
        If strVideobitrate.Text <> "" And strVideobitrate.SelectedIndex <> 0 And strVideobitrate.SelectedIndex <> 1 Then
            'change Video bitrate
            settings_argument = settings_argument & " -b " & strVideobitrate.Text & "k"
        ElseIf strVideobitrate.SelectedIndex = 1 And inputVideobitrate <> "" Then
            'same as input
            settings_argument = settings_argument & " -b " & inputVideobitrate & "k"
        End If

        ' The value goes to ffmpeg exactly as typed; strMaxfilesize_KeyPress lets only digits be
        ' typed.
        If strMaxfilesize.Text <> "" Then
            'change maximum filesize
            settings_argument = settings_argument & " -fs " & strMaxfilesize.Text
        End If

        ' The selected item's text is passed unchanged, so each item must already be a value
        ' ffmpeg accepts; "same as input" passes the bare MediaInfo number.
        If strAudiobitrate.SelectedIndex <> 0 And strAudiobitrate.SelectedIndex <> -1 And strAudiobitrate.SelectedIndex <> 1 Then
            'change Audio bitrate
            settings_argument = settings_argument & " -ab " & strAudiobitrate.SelectedItem
        ElseIf strAudiobitrate.SelectedIndex = 1 And inputAudiobitrate <> "" Then
            'same as input
            settings_argument = settings_argument & " -ab " & inputAudiobitrate
        End If

        ' Both -ss and -t come after the input path in the command; their boxes accept only typed
        ' digits.
        If strStartposition.Text() <> "" Then
            'Seek position
            settings_argument = settings_argument & " -ss " & strStartposition.Text
        End If

        If strRecordingtime.Text <> "" Then
            'change recording time
            settings_argument = settings_argument & " -t " & strRecordingtime.Text
        End If

        Return settings_argument


    End Function

    ''' <summary>
    ''' Code 8 is Backspace and 48 to 57 are the digits 0 to 9; any other key is marked handled, so
    ''' the box never receives it.
    ''' </summary>
    Private Sub strMaxfilesize_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles strMaxfilesize.KeyPress

        'Only numbers are allowed for the max filesize

        Dim Key As Integer = AscW(e.KeyChar)

        If Key <> 8 Then
            If Key < 48 OrElse Key > 57 Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub strStartposition_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles strStartposition.KeyPress

        'Only numbers are allowed for the startposition

        Dim Key As Integer = AscW(e.KeyChar)

        If Key <> 8 Then
            If Key < 48 OrElse Key > 57 Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub strRecordingtime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles strRecordingtime.KeyPress

        'Only numbers are allowed for the recordingtime

        Dim Key As Integer = AscW(e.KeyChar)

        If Key <> 8 Then
            If Key < 48 OrElse Key > 57 Then
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub YoutubeVideoDownloaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YoutubeVideoDownloaderToolStripMenuItem.Click
        Form2.Show()
    End Sub

    Private Sub OnlineHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHelpToolStripMenuItem.Click
        Process.Start("http://www.videotools.example/index.php?s=converterhelp")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Form3.Show()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Process.Start("http://www.videotools.example/index.php?s=converterhelp")
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' HasExited throws InvalidOperationException when no process has been started yet, and
            ' Kill throws one of these when ffmpeg has ended while the question showed. Both are
            ' caught, so the form then closes normally.
            If process.HasExited = False Then
                Dim AreYouSure As Object = MsgBox("There is still a conversion running. Click OK to cancel the conversion and exit or click CANCEL", MsgBoxStyle.OkCancel, "Error")
                If AreYouSure = MsgBoxResult.Ok Then
                    ' nomessage is set before Kill, so the worker skips its progress updates and
                    ' error box for the stopped job.
                    nomessage = True
                    process.Kill()
                Else
                    e.Cancel = True
                End If
            End If
        Catch ex As InvalidOperationException
        Catch ex As System.ComponentModel.Win32Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the tool folder read-only from HKEY_LOCAL_MACHINE; every later launch builds its paths
    ''' from it.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        regKey = Registry.LocalMachine.OpenSubKey("Software\Obmero.org", False)
        strFfmpegpath = regKey.GetValue("Path")
        regKey.Close()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Process.Start("http://www.videotools.example/index.php?s=helpme")
    End Sub

    Private Sub PictureBox4_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox4.MouseEnter
        PictureBox4.Image = My.Resources.donate_shining
    End Sub

    Private Sub PictureBox4_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox4.MouseLeave
        PictureBox4.Image = My.Resources.donate_normal
    End Sub

    ''' <summary>
    ''' A WebException shows its message and ends the check. Otherwise the fetched version is
    ''' compared with strVersion, and the download page opens only if the user clicks OK.
    ''' </summary>
    Private Sub CheckForUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForUpdateToolStripMenuItem.Click

        Dim availableversion As Object
        Try
            availableversion = check_for_update(New Uri("http://www.videotools.example/pad.xml"))
        Catch ex As WebException
            MsgBox(ex.Message)
            Exit Sub
        End Try

        If availableversion <> strVersion Then

            Dim Userchoice As Object = MsgBox("A new version (" & availableversion & ") is available. Click OK to visit the download page.", MsgBoxStyle.OkCancel)

            If Userchoice = vbOK Then
                Process.Start("http://www.videotools.example/?s=saconverter")
            End If

        Else

            MsgBox("There is no new version. This application is up-to-date.")

        End If

    End Sub

    ''' <summary>
    ''' Downloads the whole feed, closes the response in Finally even if reading throws, then keeps
    ''' the text between the Program_Version tags. A failed match gives an empty string.
    ''' </summary>
    Public Shared Function check_for_update(ByVal address As Uri) As String
        Dim response As System.Net.HttpWebResponse = Nothing
        Try
            Dim request As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(address), System.Net.HttpWebRequest)
            response = DirectCast(request.GetResponse(), System.Net.HttpWebResponse)
            Dim sResponse As New StreamReader(response.GetResponseStream())
            check_for_update = sResponse.ReadToEnd()
        Finally
            If response IsNot Nothing Then
                response.Close()
            End If
        End Try

        ' The function name also acts as the result variable: it first holds the raw body and is
        ' then replaced by the captured group. The greedy (.*) stops at line breaks, so on one
        ' line it runs from the first opening tag to the last closing tag.
        check_for_update = Regex.Match(check_for_update, "<Program_Version>(.*)<\/Program_Version>").Groups(1).ToString()

    End Function
End Class
