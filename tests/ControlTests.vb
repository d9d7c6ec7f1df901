''' <summary>
''' Drives Form1's quality boxes, timedemo picker and screenshot button, then checks what the form
''' shows after each click or text change. Each test opens its own form with Start, which points it
''' at the stub retail game, and disposes it at the end. Clicks that open dialogs go through Answer,
''' which answers each dialog and returns its title and message for comparison. QualityBoxes picks
''' the boxes whose counts the preset tests check.
''' </summary>
Public Class ControlTests

    ''' <summary>
    ''' Only combo boxes in GroupBox1 with a non-empty AccessibleName are counted, so the expected
    ''' totals of 11 and 9 depend on exactly that set of named boxes.
    ''' </summary>
    Private Function QualityBoxes(ByVal f As Form1) As IEnumerable(Of ComboBox)
        Return f.GroupBox1.Controls.OfType(Of ComboBox)().Where(Function(box) box.AccessibleName <> "")
    End Function

    <Fact>
    Public Sub ResetSetsBoxesFromGameCfgAndGlobalToCustom()
        Dim profile As String = Path.GetTempPath() & "benchmarktool-tests/profile"
        Directory.CreateDirectory(profile & "/Documents/My Games/Crysis")
        ' The file mixes a key with no spaces, a key with spaces around "=" and a key that is not
        ' a sys_spec setting, so this test passes only if all three forms are handled.
        File.WriteAllText(profile & "/Documents/My Games/Crysis/game.cfg", "sys_spec_Texture=4" & vbCrLf & "sys_spec_Shading = 2" & vbCrLf & "r_width = 1")
        ' Passing profile sets "userprofile" to this folder, so the form reads this game.cfg and
        ' not the one in the stub game's profile.
        Using f As Form1 = Start(profile:=profile)
            f.Button5.PerformClick()
            Assert.Equal("VeryHigh", f.cmbTex.Text)
            Assert.Equal("Medium", f.cmbShaders.Text)
            ' The two boxes taken from the file leave 11 - 2 = 9 named boxes, and each of them is
            ' expected to read High.
            Assert.Equal(9, QualityBoxes(f).Count(Function(box) box.Text = "High"))
            ' The boxes no longer share one level, so the global box is expected to show Custom.
            Assert.Equal("Custom", f.cmbglobal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PresetSetsElevenBoxesAndHandChangeMakesCustom()
        Using f As Form1 = Start()
            f.cmbglobal.Text = "Medium"
            ' Choosing a preset in the global box is expected to copy it into all 11 named boxes.
            Assert.Equal(11, QualityBoxes(f).Count(Function(box) box.Text = "Medium"))
            f.cmbWater.Text = "Low"
            Assert.Equal("Custom", f.cmbglobal.Text)
            ' Changing one box by hand leaves 11 - 1 = 10 boxes at Medium and turns the global box
            ' to Custom.
            Assert.Equal(10, QualityBoxes(f).Count(Function(box) box.Text = "Medium"))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingDemoSetsTooltipAndMap()
        ' Deleting any log left by an earlier test guarantees that Button4 finds no log.
        File.Delete(Levels & "harbor/Assault_Harbor.log")
        Using f As Form1 = Start()
            f.cmbTimedemo.Text = "Assault_Harbor"
            ' The tooltip joins Retail, which ends in "/", with a backslash path, so the expected
            ' string mixes both separators.
            Assert.Equal(Retail & "Game\Levels\harbor\Assault_Harbor.tmd", f.ToolTip1.GetToolTip(f.cmbTimedemo))
            Assert.Equal({"Not Found: No exisiting log was found for timedemo Assault_Harbor on map harbor"}, Answer(AddressOf f.Button4.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub BrowseAddsFolderTimedemosOrSaysNoneFound()
        Dim maps As String = Path.GetTempPath() & "benchmarktool-tests/maps"
        Directory.CreateDirectory(maps)
        File.WriteAllText(maps & "/a.tmd", "")
        File.WriteAllText(maps & "/b.tmd", "")
        Using f As Form1 = Start()
            f.FolderBrowserDialog1.SelectedPath = maps
            Answer(AddressOf f.Button3.PerformClick)
            ' The first three items are the demos found at start-up, so Skip(3) leaves only the
            ' added ones; they are sorted because folder listing order is not fixed.
            Assert.Equal({"a", "b"}, f.cmbTimedemo.Items.Cast(Of String)().Skip(3).OrderBy(Function(name) name))
            ' The first added demo, at index 3, is expected to become the selection.
            Assert.Equal(3, f.cmbTimedemo.SelectedIndex)
            Assert.Equal(maps & "/" & f.cmbTimedemo.Text & ".tmd", f.ToolTip1.GetToolTip(f.cmbTimedemo))

            f.FolderBrowserDialog1.SelectedPath = Retail & "Game"
            ' Skip(1) drops the first dialog Answer recorded, so only the last two are compared;
            ' the stub's Game folder itself holds no .tmd files.
            Assert.Equal({": OK", ": No timedemo file has been found in that folder"}, Answer(AddressOf f.Button3.PerformClick).Skip(1))
            ' The count stays at 5, so the empty folder adds nothing and removes the two demos
            ' added earlier.
            Assert.Equal(5, f.cmbTimedemo.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ViewOpensScreenshotFolderOrSaysNoneFound()
        Dim bin As String = Path.GetTempPath() & "benchmarktool-tests/bin"
        Directory.CreateDirectory(bin)
        File.Delete(bin & "/opened")
        ' A file browser that notes the folder it was given.
        File.WriteAllText(bin & "/explorer.exe", "#!/bin/sh" & vbLf & "echo ""$1"" > " & bin & "/opened" & vbLf)
        Process.Start("chmod", "+x " & bin & "/explorer.exe").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Removing the folder sets up the first click's "Not Found" case.
        If Directory.Exists(Retail & "ScreenShots") Then Directory.Delete(Retail & "ScreenShots", True)
        Using f As Form1 = Start()
            Assert.Equal({"Not Found: No screenshots were found in " & Retail & "ScreenShots"}, Answer(AddressOf f.btnViewSS.PerformClick))
            Directory.CreateDirectory(Retail & "ScreenShots")
            f.btnViewSS.PerformClick()
            ' The file browser runs apart from the form, so this polls up to 50 × 100 ms, about 5
            ' s, while keeping the form answering.
            For i As Integer = 1 To 50
                If Not File.Exists(bin & "/opened") Then Wait(100)
            Next
            ' echo adds a trailing newline, hence the vbLf.
            Assert.Equal(Retail & "ScreenShots" & vbLf, File.ReadAllText(bin & "/opened"))
        End Using
    End Sub
End Class
