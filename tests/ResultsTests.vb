''' <summary>
''' Loads a hand-written benchmark log into TextBox3 through Button4 and checks the summary built
''' from it, then saves that text; it also loads a cfg file into the custom cvars box and empties it
''' again. The log has three runs made to cover the summary's cases: three loops, two loops, and
''' none.
''' </summary>
Public Class ResultsTests

    <Fact>
    Public Sub ShowLastRunsSummarizesLogAndSaveResultsWritesIt()
        ' Run 1's loops give 10, 20 and 40, so the expected average skips loop 0: (20 + 40) / 2 =
        ' 30. Run 2 has two loops, so its last loop, 25, is shown. Run 3 finishes no loop.
        File.WriteAllText(Levels & "island/benchmark_cpu.log", String.Join(vbCrLf, {"Header line",
            "NEXT BENCH RUN- first", "Run #1 of 3", "800x600, 4x, DX9 32 bit test", "Quality: Low",
            "TimeDemo Play Started , (Total Frames: 10, Recorded Time: 1.00s)",
            "!TimeDemo Run 0 Finished.", "    Play Time: 1.00s, Average FPS: 10",
            "!TimeDemo Run 1 Finished.", "    Play Time: 1.00s, Average FPS: 20",
            "!TimeDemo Run 2 Finished.", "    Play Time: 1.00s, Average FPS: 40",
            "TimeDemo Play Ended, (3 Runs Performed)",
            "NEXT BENCH RUN- second", "Run #2 of 3", "1024x768, No AA, DX10 64 bit test", "Quality: Custom",
            "TimeDemo Play Started , (Total Frames: 10, Recorded Time: 1.00s)",
            "!TimeDemo Run 0 Finished.", "    Play Time: 1.00s, Average FPS: 15",
            "!TimeDemo Run 1 Finished.", "    Play Time: 1.00s, Average FPS: 25",
            "TimeDemo Play Ended, (2 Runs Performed)",
            "NEXT BENCH RUN- third", "Run #3 of 3", "800x600, No AA, DX9 32 bit test", "Quality: High",
            "TimeDemo Play Started , (Total Frames: 10, Recorded Time: 1.00s)",
            "TimeDemo Play Ended, (0 Runs Performed)"}))
        Dim saved As String = Path.GetTempPath() & "benchmarktool-tests/results.txt"
        File.Delete(saved)
        Using f As Form1 = Start()
            f.cmbTimedemo.Text = "benchmark_cpu"
            ' Picking benchmark_cpu makes Button4 read island/benchmark_cpu.log; the raw log is
            ' expected first in TextBox3, followed by the summary.
            f.Button4.PerformClick()
            Assert.True(f.btnSaveOutput.Enabled)
            Assert.StartsWith("Header line" & vbCrLf & "NEXT BENCH RUN- first", f.TextBox3.Text)
            ' Only the text from the "--SUMMARY--" marker on is searched, so matches in the raw
            ' log above it cannot pass these checks.
            Dim summary As String = f.TextBox3.Text.Substring(f.TextBox3.Text.IndexOf("--SUMMARY--"))
            Assert.Contains("Header line", summary)
            ' Three loops or more: the average of all but loop 0; fewer: the last loop.
            Assert.Contains("Run #1- 800x600 4x 32 bit test, Quality: Low ~~ Overall Average FPS: 30", summary)
            Assert.Contains("Run #2- 1024x768 No AA 64 bit test, Quality: Custom ~~ Last Average FPS: 25", summary)
            ' A run whose demo ended before any loop finished shows no average, not the run before's.
            Assert.EndsWith("Run #3- 800x600 No AA 32 bit test, Quality: High", summary.TrimEnd())

            f.SaveFileDialog1.FileName = saved
            Answer(AddressOf f.btnSaveOutput.PerformClick)
            ' The saved file must equal TextBox3 exactly, with no added header or line ending.
            Assert.Equal(f.TextBox3.Text, File.ReadAllText(saved))
        End Using
    End Sub

    <Fact>
    Public Sub OpenCfgReplacesCustomCvarsAndClearEmptiesThem()
        Dim extra As String = Retail & "Game/Config/extra.cfg"
        File.WriteAllText(extra, "r_displayinfo = 1" & vbCrLf & "e_fog = 0")
        Using f As Form1 = Start()
            f.txtCvars.Text = "old = 1"
            ' The cfg path is typed into the open dialog's name box.
            Answer(AddressOf f.btnOpenCfg.PerformClick, extra)
            ' The old "old = 1" is expected to be replaced by the file's two lines, not kept
            ' beside them.
            Assert.Equal("r_displayinfo = 1" & vbCrLf & "e_fog = 0", f.txtCvars.Text)
            f.btnSavecfg.PerformClick()
            ' btnSavecfg is expected to leave the cvars box empty.
            Assert.Equal("", f.txtCvars.Text)
        End Using
    End Sub
End Class
