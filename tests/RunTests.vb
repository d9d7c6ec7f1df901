Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Plays queued entries against the stub game and checks the log it writes beside the demo, the
''' Custom_Benchmark.cfg written before each play, and the summary and button states on the form.
''' Each click on btnBegin is expected to return only after the queue has finished or stopped.
''' </summary>
Public Class RunTests
    ''' <summary>
    ''' The log for benchmark_gpu, the demo selected by default.
    ''' </summary>
    Private ReadOnly LogFile As String = Levels & "island/benchmark_gpu.log"
    Private ReadOnly Cfg As String = Retail & "Game/Config/Custom_Benchmark.cfg"

    ' Queues one entry through ">>" from the boxes.
    Private Shared Sub Add(ByVal f As Form1, ByVal res As String, ByVal quality As String)
        f.cmbResolution.Text = res
        f.cmbglobal.Text = quality
        f.Button9.PerformClick()
    End Sub

    Private Function Runs() As Integer
        ' Each played entry adds one "NEXT BENCH RUN-" header, so the count is the number of runs
        ' played into the log.
        Return Regex.Matches(File.ReadAllText(LogFile), "NEXT BENCH RUN-").Count
    End Function

    <Fact>
    Public Sub QueueOfTwoPlaysAndSummarizesEachRun()
        Using f As Form1 = Start()
            f.btnBegin.PerformClick()
            ' An empty queue is refused before anything is started.
            Assert.Equal("Error - The queue is empty, add runs with >> first" & vbCrLf, f.TextBox3.Text)
            Add(f, "800x600", "Low")
            Add(f, "1920x1200", "VeryHigh")
            f.btnBegin.PerformClick()
            Dim summary As String = f.TextBox3.Text.Substring(f.TextBox3.Text.IndexOf("--SUMMARY--"))
            ' The summary is expected to include the form's title line.
            Assert.Contains(f.Text, summary)
            ' Splitting on "Play Started" gives the text before the first play plus one piece per
            ' play, so two plays give 3 pieces.
            Dim plays() As String = File.ReadAllText(LogFile).Split({"Play Started"}, StringSplitOptions.None)
            Assert.Equal(3, plays.Length)
            For k As Integer = 1 To 2
                ' The summary's average skips loop 0 of the three.
                Dim fps = Regex.Matches(plays(k), "Average FPS: ([\d.]+)").Cast(Of Match)().Select(Function(m) Decimal.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)).ToList()
                ' Each entry keeps the default of 3 loops, so each play should report three
                ' averages.
                Assert.Equal(3, fps.Count)
                ' Index k picks the resolution and preset of run k; index 0 only pads the arrays
                ' so they line up with k.
                Dim shown As Match = Regex.Match(summary, "Run #" & k & "- " & {"", "800x600", "1920x1200"}(k) & " No AA 32 bit test, Quality: " & {"", "Low", "VeryHigh"}(k) & " ~~ Overall Average FPS: ([\d.]+)")
                Assert.True(shown.Success, summary)
                ' The expected value is the mean of loops 1 and 2; both sides are rounded to 2
                ' places, so a summary rounded differently still matches.
                Assert.Equal(Math.Round(fps.Skip(1).Average(), 2), Math.Round(Decimal.Parse(shown.Groups(1).Value, CultureInfo.InvariantCulture), 2))
            Next
            Assert.Equal("Queue finished", f.Label30.Text)
            Assert.True(f.btnSaveOutput.Enabled)
            ' After the queue finishes, begin, end and pause are all expected to be disabled.
            Assert.False(f.btnBegin.Enabled Or f.btnEnd.Enabled Or f.btnPause.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CfgHoldsCustomBoxesOrPresetAndAaForDx9AndDx10()
        Using f As Form1 = Start()
            f.ComboBoxAA.Text = "8xQ"
            ' Button5 loads the profile's game.cfg into the boxes, so this entry uses custom
            ' levels.
            f.Button5.PerformClick()
            f.RadioButton1.Checked = True
            f.txtCvars.Text = "r_displayinfo = 1"
            f.txtSS.Text = "-500"
            f.Button9.PerformClick()
            f.btnBegin.PerformClick()
            Dim text As String = File.ReadAllText(Cfg)
            For Each line As String In File.ReadAllLines(Retail & "profile/Documents/My Games/Crysis/game.cfg")
                ' With custom levels, every game.cfg line is expected in the cfg, each ending in
                ' CRLF.
                Assert.Contains(line & vbCrLf, text)
            Next
            ' With the first radio button, 8xQ is expected to give 8 samples with quality 0.
            Assert.Contains("r_FSAA=1" & vbCrLf & "r_FSAA_samples=8" & vbCrLf & "r_FSAA_quality=0" & vbCrLf, text)
            ' The screenshot frame, then the custom cvars, then "demo" are expected in this order.
            Assert.Contains("demo_screenshot_frame = -500" & vbCrLf & "r_displayinfo = 1" & vbCrLf & "demo" & vbCrLf, text)

            f.Button8.PerformClick()
            f.RadioButton2.Checked = True
            f.txtCvars.Text = ""
            Add(f, "800x600", "Low")
            ' The second radio button with the same 8xQ is expected to give quality 8.
            f.btnBegin.PerformClick()
            text = File.ReadAllText(Cfg)
            ' The Low preset is expected to write all 11 sys_spec lines with value 1.
            Assert.Equal(11, Regex.Matches(text, "sys_spec_\w+ = 1\r\n").Count)
            Assert.Contains("r_FSAA_samples=8" & vbCrLf & "r_FSAA_quality=8" & vbCrLf & "r_width=800" & vbCrLf & "r_height=600", text)
            ' Clearing txtCvars leaves the earlier r_displayinfo line out of the new cfg.
            Assert.DoesNotContain("r_displayinfo", text)
        End Using
    End Sub

    <Fact>
    Public Sub StopDuringFirstOfTwoRunsOnlyIt()
        Using f As Form1 = Start()
            Add(f, "800x600", "Low")
            Add(f, "800x600", "High")
            ' The tick presses btnEnd as soon as it is enabled and stops pressing once its text
            ' reads "Pending Stop...", so only one stop is requested, during the first run.
            Ticking(AddressOf f.btnBegin.PerformClick, Sub() If f.btnEnd.Enabled And f.btnEnd.Text <> "Pending Stop..." Then f.btnEnd.PerformClick())
            Assert.Equal(1, Runs())
            Assert.Equal("Queue stopped", f.Label30.Text)
            ' After the stop, the button text is expected to return to its normal label.
            Assert.Equal("Stop Testing Run", f.btnEnd.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PauseInCountdownHoldsNextRunUntilResume()
        Using f As Form1 = Start()
            Add(f, "800x600", "Low")
            Add(f, "800x600", "High")
            ' -1 stays unless the resume branch ran, so the check below also proves that a resume
            ' happened.
            Dim heldRuns As Integer = -1
            Dim pausedAt As Date
            Ticking(AddressOf f.btnBegin.PerformClick, Sub()
                                                           ' The pause is pressed while the countdown before
                                                           ' the next run reads 3.
                                                           If f.btnPause.Text = "Pause (3)" Then
                                                               f.btnPause.PerformClick()
                                                               pausedAt = Date.Now
                                                           ElseIf f.btnPause.Text = "Resume" And Date.Now > pausedAt.AddSeconds(5) Then
                                                               heldRuns = Runs()
                                                               f.btnPause.PerformClick()
                                                           End If
                                                       End Sub)
            ' One run was in the log while paused, and the second ran after resuming.
            Assert.Equal(1, heldRuns)
            Assert.Equal(2, Runs())
        End Using
    End Sub

    <Fact>
    Public Sub ClearLogBoxDeletesOldLogAndUntickedKeepsIt()
        Using f As Form1 = Start()
            ' True then False then True: a cleared log holds 1 run, a kept one grows to 2, and
            ' clearing again brings it back to 1.
            For Each clear As Boolean In {True, False, True}
                f.Button8.PerformClick()
                Add(f, "800x600", "Low")
                f.chkClearLog.Checked = clear
                f.btnBegin.PerformClick()
                Assert.Equal(If(clear, 1, 2), Runs())
                ' Whether cleared or kept, the log's first line is expected to be the form's
                ' title.
                Assert.Equal(f.Text, File.ReadAllLines(LogFile)(0))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SixtyFourBitStartsTheBin64Game()
        Using f As Form1 = Start()
            ' With Bin32 moved away, only the 64-bit game can be started, so a finished run proves
            ' Bin64 was used.
            Directory.Move(Retail & "Bin32", Retail & "Bin32.off")
            Try
                f.chkX64.Checked = True
                Add(f, "800x600", "Low")
                f.btnBegin.PerformClick()
            Finally
                ' Restoring in Finally keeps Bin32 in place for other tests even if the run
                ' throws.
                Directory.Move(Retail & "Bin32.off", Retail & "Bin32")
            End Try
            Assert.Matches("DX\d+ 64 bit test", f.TextBox3.Text)
            Assert.Contains("TimeDemo Play Ended, (3 Runs Performed)", File.ReadAllText(LogFile))
        End Using
    End Sub
End Class
