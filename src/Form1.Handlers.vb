' Handles the benchmark form's events: choosing the game folder, adding timedemos to the timedemo
' list, keeping a preset box and the per-setting quality boxes in step, editing and saving a
' drag-reorderable batch list, and turning a timedemo's log into a summary. Shared fields carry
' the state between handlers: the timedemos table (name, file path and folder per row, indexed
' like cmbTimedemo's items), pathToMain and the paths derived from it, and the globalchange flag
' that tells the per-box handler a preset is being applied. The game path should be set first,
' since loading settings, logs and screenshots all build on pathToMain or Gamecfg. Button4 loads a
' log into TextBox3, then MakeSummary appends a digest of that same log.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Diagnostics
Imports System.Resources


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the output box's text unchanged to the chosen file, replacing any existing file; the
    ''' .doc choice only sets the extension, and the content stays plain text.
    ''' </summary>
    Private Sub btnSaveOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveOutput.Click
        With SaveFileDialog1
            .Title = "Save Benchmark Results"
            .InitialDirectory = Application.StartupPath
            .Filter = "Benchmark Results (*.doc)|*.doc|(*.txt)|*.txt"
        End With
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fname As String = SaveFileDialog1.FileName
            Dim outp As New StreamWriter(fname)
            outp.Write(TextBox3.Text)
            outp.Close()
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

    End Sub

    ''' <summary>
    ''' Adds each .tmd file of the chosen folder as a new timedemo row, and records that folder as
    ''' the level folder.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        With FolderBrowserDialog1
            .RootFolder = Environment.SpecialFolder.MyComputer
            .Description = "Browse to and select a map folder"
        End With
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            MessageBox.Show("OK")
            If Directory.GetFiles(FolderBrowserDialog1.SelectedPath, "*.tmd").Length > 0 Then
                ' Each timedemo becomes a new row after the rows in use, and the first one added
                ' is selected.
                Dim FirstAdded As Integer = cmbTimedemo.Items.Count
                For Each tmd As String In Directory.GetFiles(FolderBrowserDialog1.SelectedPath, "*.tmd")
                    ' The row index is the item count before the Add, so the timedemos table stays
                    ' aligned with the list indices that cmbTimedemo_SelectedIndexChanged and
                    ' Button4 use to read it.
                    Dim row As Integer = cmbTimedemo.Items.Count
                    timedemos(row, 0) = Path.GetFileNameWithoutExtension(tmd)
                    timedemos(row, 1) = tmd
                    timedemos(row, 2) = FolderBrowserDialog1.SelectedPath
                    cmbTimedemo.Items.Add(timedemos(row, 0))
                Next
                ' Selecting the new row raises cmbTimedemo_SelectedIndexChanged, which updates the
                ' tooltip and MapName.
                cmbTimedemo.SelectedIndex = FirstAdded
            Else
                MessageBox.Show("No timedemo file has been found in that folder")
            End If
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Each "sys_spec_<Name> = <n>" line of the game's settings sets the box of that
        ' AccessibleName, 1 to 4 read back as Low to VeryHigh.
        cfgReader = File.ReadAllText(Gamecfg)
        ' Splitting on line feed leaves any carriage return on each piece, but Val reads only the
        ' leading number.
        For Each cfgLine As String In cfgReader.Split(ControlChars.Lf)
            ' Only lines with exactly one '=' pass the length check.
            Dim cvar() As String = cfgLine.Split("="c)
            If cvar.Length = 2 AndAlso cvar(0).Trim().StartsWith("sys_spec_") Then
                For Each combo_settings As Control In GroupBox1.Controls
                    ' Substring(9) drops the nine-character 'sys_spec_' prefix, so
                    ' 'sys_spec_Shadows' matches a box whose AccessibleName is 'Shadows'.
                    If combo_settings.AccessibleName = cvar(0).Trim().Substring(9) Then
                        ' Choose returns Nothing for a value outside 1 to 4, so values such as 0
                        ' or 5 give no setting text.
                        combo_settings.Text = Choose(Val(cvar(1)), "Low", "Medium", "High", "VeryHigh")
                    End If
                Next
            End If
        Next
        ' cmbglobal_SelectedIndexChanged exits at once on Custom, so the values loaded above are
        ' not overwritten.
        cmbglobal.Text = "Custom"
    End Sub

    Private Sub cmbglobal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbglobal.SelectedIndexChanged
        ' A preset sets all eleven quality boxes; Custom leaves them as they are.
        If cmbglobal.Text = "Custom" Then Exit Sub
        ' globalchange stays True while the loop sets each box, so Quality_SelectedIndexChanged
        ' does not switch the preset back to Custom partway through; it must be cleared
        ' afterwards.
        globalchange = True
        For Each combo_settings As Control In GroupBox1.Controls
            ' Only controls with an AccessibleName are treated as quality boxes, and each gets the
            ' preset's text as is, e.g. 'High'.
            If combo_settings.AccessibleName <> "" Then combo_settings.Text = cmbglobal.Text
        Next
        globalchange = False
    End Sub

    Private Sub Quality_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTex.SelectedIndexChanged, _
            cmbObj.SelectedIndexChanged, cmbshadows.SelectedIndexChanged, cmbPhys.SelectedIndexChanged, cmbShaders.SelectedIndexChanged, _
            cmbVol.SelectedIndexChanged, cmbGame.SelectedIndexChanged, cmbSound.SelectedIndexChanged, cmbWater.SelectedIndexChanged, _
            cmbPart.SelectedIndexChanged, cmbPost.SelectedIndexChanged
        ' A box changed by hand no longer matches a preset.
        If Not globalchange Then cmbglobal.Text = "Custom"
    End Sub

    Private Sub cmbTimedemo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTimedemo.SelectedIndexChanged
        ' The tooltip shows the full .tmd path of the selected row.
        ToolTip1.SetToolTip(cmbTimedemo, timedemos(cmbTimedemo.SelectedIndex, 1))
        ' The level is the demo's folder, the last part of its path.
        MapName = Path.GetFileName(timedemos(cmbTimedemo.SelectedIndex, 2).Replace("\", "/"))
    End Sub

    Private Sub btnViewSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSS.Click
        ' pathToMain ends with a backslash, as set in SetGamePathToolStripMenuItem_Click, so the
        ' folder name is appended directly.
        If Directory.Exists(pathToMain & "ScreenShots") Then
            ' The path is wrapped in quotes so that a folder name with spaces reaches explorer as
            ' one argument.
            Process.Start("explorer.exe", """" & pathToMain & "ScreenShots""")
        Else
            MessageBox.Show("No screenshots were found in " & pathToMain & "ScreenShots", "Not Found", _
                System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Saves the batch list in list order, one entry per line, in the form ToolStripMenuItem3_Click
    ''' reads back.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty list saves nothing and shows no dialog.
        If ListBox1.Items.Count = 0 Then
        Else
            Dim CmdOutput As String

            For i = 0 To ListBox1.Items.Count - 1
                ' & treats the unassigned string as empty, so the first entry starts the text.
                CmdOutput = CmdOutput & ListBox1.Items(i) & ControlChars.CrLf
            Next i

            With SaveFileDialog1
                .Title = "Save Custom Batch Run"
                .InitialDirectory = Application.StartupPath
                .Filter = "Custom Batch Run (*.txt)|*.txt"
            End With
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim fname As String = SaveFileDialog1.FileName
                Dim outp As New StreamWriter(fname)
                outp.Write(CmdOutput)
                outp.Close()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the batch list with the lines of a saved file, checking the text between each
    ''' line's first two apostrophes; any value other than 'No AA' needs shaders at High.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim ShaderAdj As Boolean = False

        With OpenFileDialog1
            .Title = "Import Custom Batch Run"
            .FileName = ""
            .InitialDirectory = Application.StartupPath
            .CheckFileExists = True
            .Filter = "Custom Batch Run (*.txt)|*.txt"

        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fname As String = OpenFileDialog1.FileName
            Dim fcontents As StreamReader
            fcontents = File.OpenText(fname)
            Dim LineToRead As String
            Dim Output2 As String

            Dim ApostStart As Integer
            Dim ApostEnd As Integer

            ' Clearing first makes the import replace the list rather than add to it.
            ListBox1.Items.Clear()
            While fcontents.Peek <> -1
                LineToRead = fcontents.ReadLine
                ListBox1.Items.Add(LineToRead)
                ' InStr is 1-based. For a"No AA"b written with apostrophes, ApostStart is 2 and
                ' ApostEnd is 8, and Substring(2, 5) gives 'No AA'; each line needs two
                ' apostrophes around its AA value.
                ApostStart = InStr(1, LineToRead, "'")
                ApostEnd = InStr(ApostStart + 1, LineToRead, "'")
                Output2 = LineToRead.Substring(ApostStart, ApostEnd - ApostStart - 1)

                If Output2 = "No AA" Then

                Else
                    ShaderAdj = True

                End If
            End While
            fcontents.Close()
            ' The shader raise is done once after the whole file, so at most one message is shown
            ' however many entries need it.
            If ShaderAdj = True Then
                If cmbShaders.Text = "Low" Or cmbShaders.Text = "Medium" Then
                    cmbShaders.Text = "High"
                    MessageBox.Show("Shaders automatically set to high, as required by the game.", "Info", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                End If
            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' Choosing any AA mode other than 'No AA' raises shaders from Low or Medium to High; High and
    ''' VeryHigh are left as they are.
    ''' </summary>
    Private Sub ComboBoxAA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAA.SelectedIndexChanged
        If ComboBoxAA.Text = "No AA" Then

        Else
            If cmbShaders.Text = "Low" Or cmbShaders.Text = "Medium" Then
                cmbShaders.Text = "High"

                MessageBox.Show("Shaders automatically set to high, as required by AA for the game.", "Info", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

            End If
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' The log sits in the timedemo's folder and takes its name, e.g. folder '...\island' and
        ' name 'benchmark_gpu' give '...\island\benchmark_gpu.log'.
        LogFile = timedemos(cmbTimedemo.SelectedIndex, 2) & "\" & timedemos(cmbTimedemo.SelectedIndex, 0) & ".log"
        If File.Exists(LogFile) Then
            ' The log replaces the output text, and MakeSummary then appends its summary after it.
            TextBox3.Text = System.IO.File.ReadAllText(LogFile)
            If TextBox3.Text <> "" Then
                ' Saving is enabled only when there is text to save.
                btnSaveOutput.Enabled = True
            Else

            End If
            MakeSummary()
        Else
            MessageBox.Show("No exisiting log was found for timedemo " & cmbTimedemo.Text & " on map " _
            & MapName, "Not Found", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub


    Private Sub ListBox1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop
        ' The dragged entry moves to the row it is dropped on, or to the end below the entries.
        Dim Entry As String = e.Data.GetData(DataFormats.Text).ToString
        Dim Row As Integer = ListBox1.IndexFromPoint(ListBox1.PointToClient(New Point(e.X, e.Y)))
        ' Row is taken before the Remove: with 5 entries, a drop below the last gives Row 4, which
        ' is the end once the list is down to 4 entries.
        If Row = ListBox.NoMatches Then Row = ListBox1.Items.Count - 1
        ' Remove takes the first entry equal to the text, so with duplicate entries it is the
        ' first match that moves.
        ListBox1.Items.Remove(Entry)
        ListBox1.Items.Insert(Row, Entry)
        ListBox1.SelectedIndex = Row
    End Sub

    Private Sub ListBox1_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragOver
        ' Without a Move effect the drop is refused and DragDrop never runs; only text data is
        ' accepted.
        If e.Data.GetDataPresent(DataFormats.Text) Then e.Effect = DragDropEffects.Move
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        Dim Row As Integer = ListBox1.IndexFromPoint(e.Location)
        ' A press on empty space below the entries starts no drag; DoDragDrop does not return
        ' until the drop ends.
        If Row <> ListBox.NoMatches Then ListBox1.DoDragDrop(ListBox1.Items(Row).ToString, DragDropEffects.Move)
    End Sub

    Private Sub TweakingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TweakingToolStripMenuItem.Click
        ' Shows Form2's default instance without blocking this form.
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Loads the whole text of a chosen .cfg file into the optional cvars box, replacing what was
    ''' there.
    ''' </summary>
    Private Sub btnOpenCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenCfg.Click
        With OpenFileDialog1
            .Title = "Import optional cvars"
            ' The '*.cfg' name puts that pattern in the dialog's file-name box.
            .FileName = "*.cfg"
            .InitialDirectory = pathToMain
            .CheckFileExists = True
            .Filter = "cfg file (*.cfg)|*.cfg"
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fname As String = OpenFileDialog1.FileName
            Dim fcontents As StreamReader
            fcontents = File.OpenText(fname)

            txtCvars.Text = fcontents.ReadToEnd()
            fcontents.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the selected timedemo's log line by line, using flags as a small state machine, and
    ''' appends a summary to TextBox3. The summary holds the log's first line, each 'NEXT BENCH
    ''' RUN-' header, each 'Run #' with details from the line after it, quality text, and for each
    ''' play an average of the 'Average FPS:' values that follow '!TimeDemo Run' lines.
    ''' </summary>
    Private Sub MakeSummary()

        Dim numberOfRuns As Integer
        Dim FilePosStart As Integer
        Dim FilePosEnd As Integer
        Dim GetAverageFPS As Boolean
        Dim StartRunLogging As Boolean
        Dim PlayStarted As Boolean
        Dim logReader As StreamReader

        Dim line As String
        Dim i, x As Integer
        Dim limit As Integer

        Dim FixLen As Integer
        Dim FilePosRunLow As Integer
        Dim FilePosRunHigh As Integer

        Dim FilePosPlayEnd As Integer

        Dim LogStatus As Boolean
        Dim SummaryData As String

        Dim FilePosAvg As Integer

        Dim tmpFPSAvg As Decimal

        Dim FileContents(0) As String


        ' LogStatus lets only the log's first line into the summary.
        LogStatus = True
        GetAverageFPS = False
        StartRunLogging = False
        SummaryData = "<><><><><><><><><><><><><>>--SUMMARY--<<><><><><><><><><><><><><>" & ControlChars.CrLf & ControlChars.CrLf

        ' With no log file the method does nothing.
        If Not File.Exists(timedemos(cmbTimedemo.SelectedIndex, 2) & "\" & timedemos(cmbTimedemo.SelectedIndex, 0) _
& ".log") Then


        Else


            logReader = New StreamReader(timedemos(cmbTimedemo.SelectedIndex, 2) & "\" & timedemos(cmbTimedemo.SelectedIndex, 0) _
& ".log")


            While logReader.Peek <> -1

                ' ReadLine drops the line end, so CrLf is added back; the Substring lengths below
                ' count these two characters.
                line = logReader.ReadLine & ControlChars.CrLf


                If LogStatus = True Then
                    SummaryData = SummaryData & line
                    LogStatus = False
                End If


                ' Set by a '!TimeDemo Run' line, this waits for the next line with 'Average FPS:'
                ' and then clears.
                If GetAverageFPS = True Then

                    FilePosAvg = InStr(line, "Average FPS:")
                    If FilePosAvg > 0 Then
                        FixLen = Len(line)
                        ' The array is kept one longer than the count, so after three values
                        ' indices 0 to 2 are filled and the upper bound is 3.
                        ReDim Preserve FileContents(numberOfRuns + 1)
                        ' The text taken starts one character past the colon, so for 'Average FPS:
                        ' 45.50' it begins with '45.50'.
                        FileContents(numberOfRuns) = line.Substring(FilePosAvg + 12, (FixLen - FilePosAvg - 13))
                        numberOfRuns = numberOfRuns + 1

                        GetAverageFPS = False
                    End If
                End If

                ' Set by a 'Run #' line, so only the next line is read. For '1024x768, DX10, 32
                ' bit test' it adds '- 1024x768 DX10 32 bit test': the text before the first
                ' comma, the text from two characters after it up to the second comma, and the 11
                ' characters starting 4 before 'bit test'.
                If StartRunLogging = True Then
                    FilePosRunLow = InStr(line, ",")
                    SummaryData = SummaryData & "- " & line.Substring(0, (FilePosRunLow - 1))

                    FilePosRunHigh = InStr(FilePosRunLow + 1, line, ",")
                    SummaryData = SummaryData & " " & line.Substring(FilePosRunLow + 1, FilePosRunHigh - FilePosRunLow - 2)

                    FilePosPlayEnd = InStr(1, line, "bit test")
                    FixLen = Len(line)
                    SummaryData = SummaryData & " " & line.Substring(FilePosPlayEnd - 4, 11)
                    StartRunLogging = False

                End If

                ' A 'NEXT BENCH RUN-' line is copied on a line of its own without its last
                ' character.
                FilePosStart = InStr(line, "NEXT BENCH RUN-")
                If FilePosStart > 0 Then
                    FixLen = Len(line)

                    SummaryData = SummaryData & ControlChars.CrLf & line.Substring(0, FixLen - 1) & ControlChars.CrLf

                End If

                ' Copies 'Run #' and its number up to the next space, e.g. 'Run #3 of 5' gives
                ' 'Run #3', and resets play and run-detail capture for the new run.
                FilePosStart = InStr(line, "Run #")
                If FilePosStart > 0 Then
                    Dim FilePosRunNum As Integer
                    Dim FilePosRunNumEnd As Integer
                    FilePosRunNum = InStr(FilePosStart, line, "#")
                    FilePosRunNumEnd = InStr(FilePosRunNum, line, " ")
                    PlayStarted = False
                    SummaryData = SummaryData & ControlChars.CrLf & line.Substring(FilePosStart - 1, FilePosRunNumEnd - FilePosStart)
                    StartRunLogging = True
                    ' Capture restarts at index 0 of an empty array for each run.
                    numberOfRuns = 0
                    ReDim FileContents(0)

                End If


                Dim FilePosQuality As Integer
                ' Appends from 'Quality:' to the end of the line, without its CrLf, after a comma.
                FilePosQuality = InStr(line, "Quality:")
                If FilePosQuality > 0 Then
                    FixLen = Len(line)
                    SummaryData = SummaryData & ", " & line.Substring(FilePosQuality - 1, (FixLen - FilePosQuality - 1))
                End If
                ' '!TimeDemo Run' markers count only after 'Play Started'; the flag is cleared at
                ' 'TimeDemo Play Ended' and at each 'Run #'.
                If InStr(line, "Play Started") > 0 Then
                    If PlayStarted = False Then
                        PlayStarted = True
                    End If
                End If

                If PlayStarted = True Then
                    Dim FilePosRun As Integer
                    FilePosRun = InStr(line, "!TimeDemo Run")
                    If FilePosRun > 0 Then
                        GetAverageFPS = True
                    End If
                End If


                If InStr(line, "TimeDemo Play Ended") > 0 Then
                    PlayStarted = False

                    ' The upper bound equals the number of stored values, as set by the ReDim
                    ' above.
                    limit = FileContents.GetUpperBound(0)
                    ' With three or more values the first is skipped and the rest averaged, e.g.
                    ' 40, 50, 60, 70 give limit 4 and (50+60+70)/3 = 60.
                    If limit >= 3 Then
                        For x = 1 To (limit - 1)
                            ' Each stored text is converted to Decimal as it is added.
                            tmpFPSAvg = tmpFPSAvg + (FileContents(x))
                        Next x
                        tmpFPSAvg = (tmpFPSAvg / (limit - 1))
                        SummaryData = SummaryData & " ~~ Overall Average FPS: " & tmpFPSAvg
                        ' Reset so the next play's average starts from zero.
                        tmpFPSAvg = 0
                    ElseIf limit > 0 Then
                        ' With one or two stored values, only the last stored value is
                        ' reported; a run with none reports no average.
                        SummaryData = SummaryData & " ~~ Last Average FPS: " & FileContents(limit - 1)
                    End If
                End If
            End While

            logReader.Close()
            ' The summary goes after the loaded log, and the caret is moved to the end so that the
            ' box scrolls to it.
            TextBox3.Text = TextBox3.Text & ControlChars.CrLf & SummaryData
            TextBox3.Select(TextBox3.Text.Length, 0)
            TextBox3.ScrollToCaret()
        End If
    End Sub


    ''' <summary>
    ''' Accepts a folder only if it holds the game executable under Bin32. It then derives the paths
    ''' other handlers use: pathToMain with a trailing backslash, the settings file and profile
    ''' folder by build and OS, the executable and custom config paths, and the level paths of
    ''' timedemo rows 0 and 1.
    ''' </summary>
    Private Sub SetGamePathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGamePathToolStripMenuItem.Click
        With FolderBrowserDialog1
            .RootFolder = Environment.SpecialFolder.MyComputer
            .Description = "Browse to the main Crysis folder."
        End With
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Dim MainPath As String = FolderBrowserDialog1.SelectedPath
            If IO.File.Exists(MainPath & "\Bin32\Crysis.exe") Then
                pathToMain = MainPath & "\"

                ' The private part of the executable's file version decides the build: values at
                ' or above the fixed threshold count as retail, and the rest as demo.
                CrysisVersion = FileVersionInfo.GetVersionInfo(pathToMain & "Bin32\Crysis.exe").FilePrivatePart
                If CrysisVersion >= "5767" Then
                    isRetail = True
                    Text = "Crysis Benchmarking on " & OSType & " (Retail build-" & CrysisVersion & ")"

                Else
                    isRetail = False
                    Text = "Crysis Benchmarking on " & OSType & " (Demo build-" & CrysisVersion & ")"
                End If

                ' Retail and demo builds keep settings in different profile folders, and XP uses
                ' 'My Documents' where later systems use 'Documents'.
                If isRetail = True Then
                    If OSType = "XP" Then
                        Gamecfg = userprof & "\My Documents\My Games\Crysis\game.cfg"
                        GameProf = userprof & "\My Documents\My Games\Crysis"
                    Else
                        Gamecfg = userprof & "\Documents\My Games\Crysis\game.cfg"
                        GameProf = userprof & "\Documents\My Games\Crysis"
                    End If
                    ' The vsync box is enabled only for retail builds.
                    chkVsynch.Enabled = True
                Else
                    If OSType = "XP" Then
                        Gamecfg = userprof & "\My Documents\My Games\Crysis_SP_DEMO\game.cfg"
                        GameProf = userprof & "\My Documents\My Games\Crysis_SP_DEMO"
                    Else
                        Gamecfg = userprof & "\Documents\My Games\Crysis_SP_DEMO\game.cfg"
                        GameProf = userprof & "\Documents\My Games\Crysis_SP_DEMO"
                    End If
                    chkVsynch.Enabled = False
                End If

                TextBox3.Text = "Path set to - " & pathToMain
                If IO.File.Exists(Gamecfg) Then
                    bGamecfg = True
                Else
                    bGamecfg = False
                    TextBox3.Text = TextBox3.Text & ControlChars.CrLf & _
                        "App warning - game.cfg not found.  Can still proceed but current game settings cannot be set in app."
                    ' Without the settings file, Button5, which reads Gamecfg, is disabled.
                    Button5.Enabled = False

                End If

                ' path.cfg in the program folder stores pathToMain, trailing backslash included.
                File.WriteAllText(Application.StartupPath & "\path.cfg", pathToMain)
                pathToCrysis = pathToMain & "Bin32\crysis.exe"
                strPathtoCFG = pathToMain & "Game\Config\Custom_Benchmark.cfg"

                ' Rows 0 and 1 are the two benchmark demos of the island level; only their paths
                ' and folders are set here.
                timedemos(0, 1) = pathToMain & "Game\Levels\island\benchmark_gpu.tmd"
                timedemos(1, 1) = pathToMain & "Game\Levels\island\benchmark_cpu.tmd"
                timedemos(0, 2) = pathToMain & "Game\Levels\island"
                timedemos(1, 2) = pathToMain & "Game\Levels\island"
                ToolTip1.SetToolTip(cmbTimedemo, timedemos(cmbTimedemo.SelectedIndex, 1))

            Else
                ' An invalid folder is tolerated only while an earlier valid path is still in
                ' place; otherwise the form is disposed.
                If Not IO.File.Exists(pathToMain & "Bin32\Crysis.exe") Then
                    MessageBox.Show("Program cannot be run without valid path to Crysis main folder.", _
                        "info", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Dispose()
                End If
            End If

        Else
            ' Cancelling follows the same rule: without a valid earlier path the form is disposed.
            If Not IO.File.Exists(pathToMain & "Bin32\Crysis.exe") Then
                MessageBox.Show("Program cannot be run without valid path to Crysis main folder.", _
                    "info", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Only clears the optional cvars box; nothing is written.
    ''' </summary>
    Private Sub btnSavecfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavecfg.Click
        txtCvars.Text = ""
    End Sub

    ''' <summary>
    ''' Overwrites BenchmarkTool.ini in the program folder with fixed lines; no current setting is
    ''' read.
    ''' </summary>
    Private Sub makeIni()
        Dim FiletoMake As String
        Dim IniContent As String

        FiletoMake = Application.StartupPath & "\BenchmarkTool.ini"
        IniContent = "\\ This file is generated by the program and should not be edited." & ControlChars.CrLf
        IniContent = IniContent & "path=c:\program files\test" & ControlChars.CrLf
        IniContent = IniContent & "DisableTips=False" & ControlChars.CrLf
        IniContent = IniContent & "ClearLog=True" & ControlChars.CrLf

        File.WriteAllText(FiletoMake, IniContent)
    End Sub
    ''' <summary>
    ''' Copies the bundled harbor timedemo and its cfg from the program's 'Custom Timedemos' folder
    ''' into the game's harbor level, then fills row 2 and lists it. Row 2 matches its list index
    ''' only when the list already holds exactly two items.
    ''' </summary>
    Private Sub PopulateCustomMaps()
        'set path for reference
        Dim assaultHarborTMD As String
        Dim assaultHarborCFG As String
        assaultHarborTMD = pathToMain & "Game\Levels\harbor\Assault_Harbor.tmd"
        assaultHarborCFG = pathToMain & "Game\Levels\harbor\Assault_Harbor.cfg"

        'Check if file exists in the custom timedemos folder
        If System.IO.File.Exists(Application.StartupPath & "\Custom Timedemos\Assault_Harbor.tmd") Then
            'Check if file doesn't exist in levels - if true - copy the file to levels
            If System.IO.File.Exists(assaultHarborTMD) = False Then
                ' The existence check above keeps an existing level file untouched, since
                ' File.Copy without overwrite would fail on it.
                System.IO.File.Copy(Application.StartupPath & "\Custom Timedemos\Assault_Harbor.tmd", assaultHarborTMD)
            End If

        End If

        If System.IO.File.Exists(Application.StartupPath & "\Custom Timedemos\Assault_Harbor.cfg") Then
            If Not System.IO.File.Exists(assaultHarborCFG) Then
                System.IO.File.Copy(Application.StartupPath & "\Custom Timedemos\Assault_Harbor.cfg", assaultHarborCFG)
            End If

        End If

        'TEST ASSAULT HARBOR
        timedemos(2, 0) = "Assault_Harbor"
        timedemos(2, 1) = pathToMain & "Game\Levels\harbor\Assault_Harbor.tmd"
        timedemos(2, 2) = pathToMain & "Game\Levels\harbor"
        cmbTimedemo.Items.Add(timedemos(2, 0))
    End Sub
    ''' <summary>
    ''' For each running process with this program's name, forces a garbage collection and, on
    ''' NT-based Windows, trims that process's working set. Passing -1 for both sizes asks the
    ''' system to remove as many pages as it can. The collection always runs in this process,
    ''' whichever process matched.
    ''' </summary>
    Private Sub FlushMemory()
        Const targetIdentifier = "Crysis Benchmark Tool"

        For Each p As Process In Process.GetProcesses
            If p.ProcessName = targetIdentifier Then
                GC.Collect()
                GC.WaitForPendingFinalizers()
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    SetProcessWorkingSetSize(p.Handle, -1, -1)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' If a process with the 64-bit name is running, blocks until the first one goes idle and then
    ''' exits. DoEvents lets queued UI messages run once before WaitForExit, which then holds the
    ''' form until that process ends.
    ''' </summary>
    Private Sub x64bitWrkAround()
        Const targetIdentifier = "Crysis64"
        'Get process by Name
        Dim p As Process() = System.Diagnostics.Process.GetProcessesByName(targetIdentifier)

        If p.Length = 0 Then
            'Do not do anything if not loading the 64bit executeable

        Else
            With p(0)
                .WaitForInputIdle()
                Application.DoEvents()
                .WaitForExit()
            End With
        End If

    End Sub

End Class
