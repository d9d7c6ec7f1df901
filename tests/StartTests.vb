Public Class StartTests

    <Fact>
    Public Sub StartOnGameFolderFillsTitleAndEveryBox()
        Using f As Form1 = Start()
            Dim os As String = If(Environment.OSVersion.Version.Major = 6, "Vista", "XP")
            Assert.StartsWith("Crysis Benchmarking on " & os, f.Text)
            Assert.EndsWith("(Retail build-6156)", f.Text)
            For Each box In {f.cmbglobal, f.cmbTex, f.cmbObj, f.cmbshadows, f.cmbPhys, f.cmbShaders, f.cmbVol, f.cmdGame, f.cmbSound, f.cmbWater, f.cmbPart, f.cmbPost, f.cmbResolution, f.ComboBoxAA, f.cmbTimedemo}
                Assert.NotEqual(-1, box.SelectedIndex)
            Next
            Assert.Equal({"benchmark_gpu", "benchmark_cpu", "Assault_Harbor"}, f.cmbTimedemo.Items.Cast(Of String)())
            Assert.Equal(Retail & "Game\Levels\island\benchmark_gpu.tmd", f.ToolTip1.GetToolTip(f.cmbTimedemo))
            Assert.True(f.Button5.Enabled)
        End Using
    End Sub

End Class
