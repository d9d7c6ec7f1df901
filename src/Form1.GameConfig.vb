Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Fields "
    'Arrays
    'Strings

#End Region

#Region " Functions "

    Private Function ConvertAA(ByVal value As String) As String
        Dim lenAA As Integer
        lenAA = value.Length  'how many characters are the string
        ' Only the last character is the mode and only the first is the level. A two-digit level
        ' such as "16Q" therefore arrives as level "1", which is why "1" is tested below. An empty
        ' value makes lenAA-1 equal -1, and Substring throws.
        Dim AA_Mode As String = value.Substring((lenAA - 1), 1) 'mode either Q or nothing
        Dim AA_Level As String = value.Substring(0, 1) 'sampling level

        ' DXVer must be exactly "DX9" or "DX10". Any other value reaches the message box below.
        If (DXVer = "DX9") Then
            If (AA_Mode = "Q") Then 'into hex
                ' AA_Level is a String compared with an Integer, so Visual Basic converts it to a
                ' number first. A first character that is not a digit throws here.
                If (AA_Level = 8) Then  'select case said it was supposed to have be comparing as string, instead of as integer
                    Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=8" & vbNewLine & "r_FSAA_quality=0"
                ElseIf (AA_Level = 1) Then
                    Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=8" & vbNewLine & "r_FSAA_quality=2"
                End If
            End If
            ' A "Q" mode with level 2 or 4 has no case of its own and falls through to these plain
            ' values.
            If (AA_Level = 2) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=2" & vbNewLine & "r_FSAA_quality=0"
            ElseIf (AA_Level = 4) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=4" & vbNewLine & "r_FSAA_quality=0"
            ElseIf (AA_Level = 8) Then
                ' Plain 8 sends 4 samples with a higher quality, while "8Q" above sends 8 samples.
                ' For example "8" gives samples=4 quality=2, and "8Q" gives samples=8 quality=0.
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=4" & vbNewLine & "r_FSAA_quality=2"
            ElseIf (AA_Level = 1) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=4" & vbNewLine & "r_FSAA_quality=4"
            End If
        End If

        If (DXVer = "DX10") Then
            If (AA_Mode = "Q") Then
                If (AA_Level = 8) Then
                    Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=8" & vbNewLine & "r_FSAA_quality=8"
                ElseIf (AA_Level = 1) Then
                    Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=8" & vbNewLine & "r_FSAA_quality=16"
                End If
            End If
            If (AA_Level = 2) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=2" & vbNewLine & "r_FSAA_quality=0"
            ElseIf (AA_Level = 4) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=4" & vbNewLine & "r_FSAA_quality=0"
            ElseIf (AA_Level = 8) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=4" & vbNewLine & "r_FSAA_quality=8"
            ElseIf (AA_Level = 1) Then
                Return "r_FSAA=1" & vbNewLine & "r_FSAA_samples=4" & vbNewLine & "r_FSAA_quality=16"
            End If
        End If
        ' Reached when no mode and level pair matched. The function then returns Nothing.
        MessageBox.Show("Error Adding AA")
    End Function

#End Region

#Region " Subroutines "

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Ticking CheckBox5 turns every tooltip off. Unticking it turns them back on.
        If (CheckBox5.CheckState = CheckState.Checked) Then
            ToolTip1.Active = False
        Else
            ToolTip1.Active = True
        End If
    End Sub

    ''' <summary>
    ''' The preset or custom quality lines are built first. FinishCfg then appends AA, resolution,
    ''' demo and window settings and writes the file.
    ''' </summary>
    Private Sub Makecfg() ' Generate the CFG file for ea. timedemo 
        Dim Val_int As Integer
        Dim Value As String
        Dim entry As Control     ' create a control to get all the controls of the form (buttons,labels,textboxes etc...)
        Dim combo_settings As Control

        ' strDemorun is a field shared with FinishCfg, so it is emptied here to stop a previous
        ' run's lines from carrying over.
        strDemorun = "" 'Make sure it's blank

        ' GlobalSettings must match these four texts exactly. Any other value falls through to the
        ' custom section. Each preset writes the same number, 1 to 4, to all eleven sys_spec lines
        ' and skips the custom combo boxes entirely.
        If (GlobalSettings = "Low") Then 'this section takes care of the presets
            ' Value is a String, so 1 is stored and written as "1".
            Value = 1
            strDemorun = strDemorun + "sys_spec_GameEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_ObjectDetail = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Particles = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Physics = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_PostProcessing = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shading = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shadows = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Sound = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Texture = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_VolumetricEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Water = " & Value & vbNewLine
            Logit(" ", True)
            FinishCfg()
            Exit Sub
        End If

        If (GlobalSettings = "Medium") Then
            Value = 2
            strDemorun = strDemorun + "sys_spec_GameEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_ObjectDetail = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Particles = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Physics = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_PostProcessing = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shading = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shadows = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Sound = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Texture = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_VolumetricEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Water = " & Value & vbNewLine
            Logit(" ", True)
            FinishCfg()
            Exit Sub
        End If

        If (GlobalSettings = "High") Then
            Value = 3
            strDemorun = strDemorun + "sys_spec_GameEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_ObjectDetail = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Particles = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Physics = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_PostProcessing = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shading = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shadows = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Sound = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Texture = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_VolumetricEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Water = " & Value & vbNewLine
            Logit(" ", True)
            FinishCfg()
            Exit Sub
        End If

        If (GlobalSettings = "VeryHigh") Then
            Value = 4
            strDemorun = strDemorun + "sys_spec_GameEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_ObjectDetail = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Particles = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Physics = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_PostProcessing = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shading = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Shadows = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Sound = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Texture = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_VolumetricEffects = " & Value & vbNewLine
            strDemorun = strDemorun + "sys_spec_Water = " & Value & vbNewLine
            Logit(" ", True)
            FinishCfg()
            Exit Sub
        End If

        Logit("Custom Quality Values: ", True)

        ' Only combo boxes placed directly inside a GroupBox named "GroupBox1" at the form's top
        ' level are read. Boxes are matched by AccessibleName, not by control name. The cvar lines
        ' come out in the order of GroupBox1.Controls, not the fixed order the presets use.
        For Each entry In Me.Controls
            If (TypeOf entry Is GroupBox) Then
                If (entry.Name = "GroupBox1") Then
                    For Each combo_settings In entry.Controls 'Then for each comboSet in entry.conrols (for each combobox i the customs tab)
                        If (TypeOf combo_settings Is ComboBox) Then 'if it's a combobox
                            If combo_settings.AccessibleName = "GameEffects" Then 'if it's one of the quality setting boxes
                                ' Val_int is never reset between boxes. Text other than the four
                                ' levels writes the previous box's number, or 0 if no box has
                                ' matched yet.
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_GameEffects = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("GameEffects=" & combo_settings.Text, True)
                            End If
                            If combo_settings.AccessibleName = "ObjectDetail" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_ObjectDetail = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("ObjectDetail=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "Particles" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Particles = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Particles=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "Physics" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Physics = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Physics=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "PostProcessing" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_PostProcessing = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("PostProcessing=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "Shading" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Shading = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Shading=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "Shadows" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Shadows = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Shadows=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "Sound" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Sound = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Sound=" & combo_settings.Text, True)
                            End If

                            If combo_settings.AccessibleName = "Texture" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Texture = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Texture=" & combo_settings.Text, True)
                            End If
                            If combo_settings.AccessibleName = "VolumetricEffects" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_VolumetricEffects = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("VolumetricEffects=" & combo_settings.Text, True)
                            End If
                            If combo_settings.AccessibleName = "Water" Then 'if it's one of the quality setting boxes
                                If (combo_settings.Text = "Low") Then 'get the quality setting level
                                    Val_int = 1
                                End If
                                If (combo_settings.Text = "Medium") Then 'get the quality setting level
                                    Val_int = 2
                                End If
                                If (combo_settings.Text = "High") Then 'get the quality setting level
                                    Val_int = 3
                                End If
                                If (combo_settings.Text = "VeryHigh") Then 'get the quality setting level
                                    Val_int = 4
                                End If
                                strDemorun = strDemorun + "sys_spec_Water = " & Val_int & vbNewLine 'add the correct cvars into the CFG
                                Logit("Water=" & combo_settings.Text, True)
                            End If

                        End If ' If (TypeOf combo_settings Is ComboBox) Then 
                    Next ' For Each combo_settings In entry.Controls 

                End If ' If (entry.Name = "GroupBox1") Then

            End If ' if typeof entry is groupbox

        Next
        Logit(" ", True)
        FinishCfg()

    End Sub

    Private Sub FinishCfg()
        Dim OpenPos As Integer
        Dim ClosePos As Integer
        ' SelectedIndex must be 0 or more, since Items.Item(-1) throws when no list entry is
        ' selected. The AA label is the text between the first two single quotes of that entry.
        Dim strMessage As String = ListBox1.Items.Item(ListBox1.SelectedIndex)
        OpenPos = InStr(1, strMessage, "'")
        ClosePos = InStr(OpenPos + 1, strMessage, "'")
        ' InStr is 1-based and Substring is 0-based, so OpenPos already points just past the
        ' opening quote. For "x '4Q' y": OpenPos=3, ClosePos=6, length 6-3-1=2, giving "4Q". Both
        ' quotes must be present, or the length goes negative and Substring throws.
        Dim AA As String = strMessage.Substring(OpenPos, ClosePos - OpenPos - 1)

        If (AA <> "No AA") Then
            ' If ConvertAA matches nothing it returns Nothing, which concatenates as empty, so
            ' only a blank line is added after its message box.
            strDemorun = strDemorun + ConvertAA(AA) & vbNewLine
        Else
            strDemorun = strDemorun & "r_FSAA=0" & vbNewLine & "r_FSAA_samples=0" & vbNewLine & "r_FSAA_quality=0" & vbNewLine
        End If

        strDemorun = strDemorun & "r_width=" & Hres & vbNewLine
        strDemorun = strDemorun & "r_height=" & Vres & vbNewLine
        ' The timedemo name must match exactly. Any other demo gets neither this block nor the
        ' next one.
        If (cmbTimedemo.Text = "benchmark_cpu") Then
            strDemorun = strDemorun & "demo_restart_level = 2" & vbNewLine 'demo level restart
            strDemorun = strDemorun & "demo_ai = 1" & vbNewLine 'enable ai
            strDemorun = strDemorun & "s_DialogVolume = 0" & vbNewLine 'make sure dialog is off
            strDemorun = strDemorun & "sys_flash = 0" & vbNewLine 'disable flash
        End If
        If (cmbTimedemo.Text = "benchmark_gpu") Then
            strDemorun = strDemorun & "demo_restart_level = 0" & vbNewLine
            strDemorun = strDemorun & "demo_ai = 0" & vbNewLine
            strDemorun = strDemorun & "s_DialogVolume = 0" & vbNewLine
            strDemorun = strDemorun & "r_nodrawnear = 1" & vbNewLine 'draw vegitation near camera, works (for dx9), but screws way wayy down, not even viewable on DX10, in sing_barefoot it moves the light too far forward.
            strDemorun = strDemorun & "sys_flash = 0" & vbNewLine 'disable flash
        End If
        strDemorun = strDemorun & "g_godMode = 1" & vbNewLine
        strDemorun = strDemorun + "demo_file = " & strDemo & vbNewLine 'what demo to run
        Dim cvars As String
        ' The per-demo cfg sits in column 2 of timedemos, at the row for the selected demo. If
        ' that file is absent nothing is added. Its text goes after demo_file and before
        ' demo_num_runs.
        If (System.IO.File.Exists(timedemos(cmbTimedemo.SelectedIndex, 2) & "\" & strDemo & ".cfg")) Then 'if a cvars file exists (cfg) then read it
            cvars = IO.File.ReadAllText(timedemos(cmbTimedemo.SelectedIndex, 2) & "\" & strDemo & ".cfg") 'Reading cvars for current test
            strDemorun = strDemorun & cvars & vbNewLine
        End If
        strDemorun = strDemorun + "demo_num_runs = " & NumRuns & vbNewLine 'how many times to run benchmark
        strDemorun = strDemorun & "hud_startPaused = 0" & vbNewLine
        strDemorun = strDemorun & "demo_quit = 1" & vbNewLine
        strDemorun = strDemorun + "r_vsync = " & iVsynch & vbNewLine
        ' The screenshot frame is written only when the box is not empty. The text is copied as
        ' typed.
        If (txtSS.Text <> "") Then strDemorun = strDemorun + "demo_screenshot_frame = " & txtSS.Text & vbNewLine
        Dim rawcvars As String = txtCvars.Text
        ' The user's raw cvars go after all generated lines except the "demo", time-of-day and
        ' fullscreen lines below. They are also copied into the log.
        If (rawcvars <> "") Then 'if custom cvars's then add them
            strDemorun = strDemorun & rawcvars & vbNewLine
            Logit("Custom Cvars:", True)
            Logit(rawcvars, True)
            Logit(" ", True)
            Logit(" ", True)
        End If
        strDemorun = strDemorun & "demo" & vbNewLine
        strDemorun = strDemorun + "demo_time_of_day = " & TOD & vbNewLine 'time of day for demo
        If chkWindow.CheckState = CheckState.Checked Then
            strDemorun = strDemorun & "r_Fullscreen=0" & vbNewLine
        Else
            strDemorun = strDemorun & "r_Fullscreen=1" & vbNewLine
        End If
        ' WriteAllText replaces the whole file, so each call leaves only this run's settings in
        ' strPathtoCFG.
        System.IO.File.WriteAllText(strPathtoCFG, strDemorun) ' Write the actual CFG file
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ListBox1.Items.Clear()
        btnBegin.Enabled = True
        ListBox1.Enabled = True
        Button9.Enabled = True
        ' The Integer 0 is converted, so the label shows "0".
        Label25.Text = 0
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog() 'calls aboutbox.vb
    End Sub

    ''' <summary>
    ''' This tick runs once per start, because the timer switches itself off at the end.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Button9.ForeColor = Color.DarkBlue
        Panel1.Visible = False
        Timer1.Enabled = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Dispose closes this form.
        Dispose() 'close the app
    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        ' The pause state is read from the button's own text. Any of these four texts pauses, and
        ' text other than these and "Resume" makes a click do nothing.
        If (btnPause.Text = "Pause" Or btnPause.Text = "Pause (1)" Or btnPause.Text = "Pause (2)" Or btnPause.Text = "Pause (3)") Then
            btnPause.ForeColor = Color.ForestGreen
            Label30.Text = "Paused"
            btnPause.Text = "Resume"
            PauseFlag = True
        ElseIf (btnPause.Text = "Resume") Then
            btnPause.ForeColor = Color.Black
            Label30.Text = "Running"
            ' Resuming always sets the plain "Pause" text, whichever numbered text was shown
            ' before.
            btnPause.Text = "Pause"
            PauseFlag = False
        End If
    End Sub

    ''' <summary>
    ''' ticks are DateTime ticks of 100 ns, so 10,000,000 waits about one second.
    ''' </summary>
    Private Sub Sleep(ByVal ticks As Long) 'produces a smaller time delay after each test is complete
        Dim waitTime As Long = DateTime.Now.Ticks + ticks
        While waitTime >= DateTime.Now.Ticks
            ' DoEvents keeps the form answering during the wait, so clicks such as Pause are
            ' handled before the loop ends.
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' With Newline set, the line break goes before the text, so each entry starts a new line and
    ''' Logit(" ", True) leaves an almost empty line.
    ''' </summary>
    Private Sub Logit(ByVal strTemp As String, ByVal Newline As Boolean)
        If Newline Then
            System.IO.File.AppendAllText(LogFile, vbNewLine & strTemp)
        Else
            System.IO.File.AppendAllText(LogFile, strTemp)
        End If
        ' The whole log file is reread into TextBox3 on every call, then the caret is moved to the
        ' end so the newest entry stays in view.
        TextBox3.Text = System.IO.File.ReadAllText(LogFile)
        TextBox3.Select(TextBox3.Text.Length, 0)
        TextBox3.ScrollToCaret()
    End Sub

#End Region

End Class
