Imports Microsoft.Win32

''' <summary>
''' Covers Form1 start-up: finding the game folder from path.cfg, the registry or a folder dialog,
''' the title and boxes it fills, game.cfg and ini handling, and the About and game-path menu items.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOnGameFolderFillsTitleAndEveryBox()
        Using f As Form1 = Start()
            ' The expected OS name is Vista for major version 6 and XP otherwise.
            Dim os As String = If(Environment.OSVersion.Version.Major = 6, "Vista", "XP")
            Assert.StartsWith("Crysis Benchmarking on " & os, f.Text)
            Assert.EndsWith("(Retail build-6156)", f.Text)
            For Each box In {f.cmbglobal, f.cmbTex, f.cmbObj, f.cmbshadows, f.cmbPhys, f.cmbShaders, f.cmbVol, f.cmbGame, f.cmbSound, f.cmbWater, f.cmbPart, f.cmbPost, f.cmbResolution, f.ComboBoxAA, f.cmbTimedemo}
                ' Each listed box must have a selection after start-up.
                Assert.NotEqual(-1, box.SelectedIndex)
            Next
            ' The three demos are expected in this order.
            Assert.Equal({"benchmark_gpu", "benchmark_cpu", "Assault_Harbor"}, f.cmbTimedemo.Items.Cast(Of String)())
            Assert.Equal(Retail & "Game\Levels\island\benchmark_gpu.tmd", f.ToolTip1.GetToolTip(f.cmbTimedemo))
            ' Reset stays enabled because the stub profile holds a game.cfg.
            Assert.True(f.Button5.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutGameCfgWarnsAndDisablesReset()
        ' This profile folder has no game.cfg, so the warning and a disabled Reset are expected.
        Using f As Form1 = Start(profile:=Path.GetTempPath() & "no-profile")
            Assert.Contains("App warning - game.cfg not found.", f.TextBox3.Text)
            Assert.False(f.Button5.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartFindsDemoBuildRegistryOrChosenFolder()
        Using f As Form1 = Start(Demo)
            Assert.EndsWith("(Demo build-5000)", f.Text)
            ' game.cfg is found in the demo's Crysis_SP_DEMO profile.
            Assert.True(f.Button5.Enabled)
        End Using

        ' Without path.cfg, start-up has to find the game another way.
        File.Delete(PathCfg)
        ' With major version 6 the key is under Wow6432Node.
        Dim key As String = If(Environment.OSVersion.Version.Major = 6, "SOFTWARE\Wow6432Node\Crytek\Crysis", "SOFTWARE\Crytek\Crysis")
        ' CreateSubKey opens the key or makes it, then InstallDir is pointed at the retail game.
        Registry.LocalMachine.CreateSubKey(key).SetValue("InstallDir", Retail)
        Try
            ' A plain New Form1 skips Start, so path.cfg stays deleted; Show runs inside Answer so
            ' any dialog at load is answered.
            Using f As New Form1
                ' Were the key not read, the folder dialog would give the demo.
                f.FolderBrowserDialog1.SelectedPath = Demo.TrimEnd("/"c)
                Answer(AddressOf f.Show)
                Assert.EndsWith("(Retail build-6156)", f.Text)
            End Using
        Finally
            ' The key is deleted in Finally so it cannot affect later tests.
            Registry.LocalMachine.DeleteSubKeyTree(key)
        End Try
        ' Finding the game through the registry is expected not to write path.cfg.
        Assert.False(File.Exists(PathCfg))

        Using f As New Form1
            f.FolderBrowserDialog1.SelectedPath = Demo.TrimEnd("/"c)
            ' With neither key nor path.cfg, the folder dialog supplies the demo folder.
            Answer(AddressOf f.Show)
            Assert.EndsWith("(Demo build-5000)", f.Text)
            ' The chosen folder is saved with a trailing backslash.
            Assert.Equal(Demo.TrimEnd("/"c) & "\", File.ReadAllText(PathCfg))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingWritesIniAndNextStartReadsItBack()
        Using f As Form1 = Start()
            Assert.True(f.chkClearLog.Checked And f.ToolTip1.Active)
            ' Ticking CheckBox5 is expected to turn tooltips off at once.
            f.CheckBox5.Checked = True
            Assert.False(f.ToolTip1.Active)
            f.chkClearLog.Checked = False
            ' Closing the form is what writes the ini checked below.
            f.Close()
        End Using
        Assert.Contains("DisableTips=True" & vbCrLf & "ClearLog=False", File.ReadAllText(Application.StartupPath & "/BenchmarkTool.ini"))
        ' freshIni False keeps the ini just written, so this start reads it back.
        Using f As Form1 = Start(freshIni:=False)
            Assert.True(f.CheckBox5.Checked)
            Assert.False(f.chkClearLog.Checked Or f.ToolTip1.Active)
            ' Unticking CheckBox5 is expected to turn tooltips back on.
            f.CheckBox5.Checked = False
            Assert.True(f.ToolTip1.Active)
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAndCloses()
        Using f As Form1 = Start()
            Dim version As String = Nothing
            Ticking(AddressOf f.AboutToolStripMenuItem.PerformClick, Sub()
                                                                         ' The tick reads the version label of each open
                                                                         ' AboutBox1 and presses OK to close it.
                                                                         For Each about As AboutBox1 In Application.OpenForms.OfType(Of AboutBox1)().ToList()
                                                                             version = about.LabelVersion.Text
                                                                             about.OKButton.PerformClick()
                                                                         Next
                                                                     End Sub)
            Assert.StartsWith("Version ", version)
        End Using
    End Sub

    <Fact>
    Public Sub SetGamePathTakesAnotherFolderOrKeepsTheValidOne()
        Using f As Form1 = Start()
            f.FolderBrowserDialog1.SelectedPath = Demo.TrimEnd("/"c)
            Answer(AddressOf f.SetGamePathToolStripMenuItem.PerformClick)
            Assert.EndsWith("(Demo build-5000)", f.Text)
            Assert.Equal(Demo.TrimEnd("/"c) & "\", File.ReadAllText(PathCfg))
            ' The tooltip is expected to follow the new game folder.
            Assert.Equal(Demo.TrimEnd("/"c) & "\Game\Levels\island\benchmark_gpu.tmd", f.ToolTip1.GetToolTip(f.cmbTimedemo))

            ' The repository folder is not a game folder, so this choice is expected to be
            ' refused.
            f.FolderBrowserDialog1.SelectedPath = Repo
            Answer(AddressOf f.SetGamePathToolStripMenuItem.PerformClick)
            Assert.False(f.IsDisposed)
            Assert.EndsWith("(Demo build-5000)", f.Text)
            ' The form stays open with the demo still set, and path.cfg keeps its value.
            Assert.Equal(Demo.TrimEnd("/"c) & "\", File.ReadAllText(PathCfg))
        End Using
    End Sub
End Class
