' Stand-in for the game (Crysis.exe), which is not here: a plain console program that plays a
' timedemo the way the benchmark tool drives the game. From "+map <level> +exec <name>" it reads
' Game\Config\<name>.cfg and appends the timedemo results to Game\Levels\<level>\<demo_file>.log.
' Its frame rates are worked out from the cfg's settings; nothing is rendered.
Imports System.Globalization

Module Crysis

    Function Main(ByVal args() As String) As Integer
        ' The game folder holds Bin32 (or Bin64), which holds this program.
        Dim game As String = Path.GetFullPath(Path.Combine(Reflection.Assembly.GetEntryAssembly().Location.Replace("\", "/"), "..", ".."))
        Dim level As String = "", cfgName As String = ""
        For i As Integer = 0 To args.Length - 2
            If args(i) = "+map" Then level = args(i + 1)
            If args(i) = "+exec" Then cfgName = args(i + 1)
        Next
        If cfgName = "" Then Return 0

        Dim cvars As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim playDemo As Boolean = False
        For Each cfgLine As String In File.ReadAllLines(Path.Combine(game, "Game", "Config", cfgName & ".cfg"))
            Dim cvar() As String = cfgLine.Split("="c)
            If cvar.Length = 2 Then cvars(cvar(0).Trim()) = cvar(1).Trim()
            If cfgLine.Trim() = "demo" Then playDemo = True
        Next

        Dim demo As String = Setting(cvars, "demo_file", "")
        Dim levelDir As String = Path.Combine(game, "Game", "Levels", level)
        Dim logFile As String = Path.Combine(levelDir, demo & ".log")
        If Not playDemo Then
            File.AppendAllText(logFile, vbCrLf & "TimeDemo error: no demo command in " & cfgName & ".cfg")
            Return 1
        End If
        If Not File.Exists(Path.Combine(levelDir, demo & ".tmd")) Then
            File.AppendAllText(logFile, vbCrLf & "TimeDemo error: cannot open " & demo & ".tmd")
            Return 1
        End If

        ' More pixels, higher sys_spec levels and more AA samples give fewer frames per second.
        Dim specs As Double = 0
        For Each name As String In cvars.Keys
            If name.StartsWith("sys_spec_", StringComparison.OrdinalIgnoreCase) Then specs += Val(cvars(name))
        Next
        Dim pixels As Double = Val(Setting(cvars, "r_width", "1024")) * Val(Setting(cvars, "r_height", "768"))
        Dim fps As Double = 120000000.0 / pixels / (1 + specs / 22) / (1 + Val(Setting(cvars, "r_FSAA_samples", "0")) / 8)
        Const frames As Integer = 2000

        Dim log As String = vbCrLf & String.Format(CultureInfo.InvariantCulture, "TimeDemo Play Started , (Total Frames: {0}, Recorded Time: {1:0.00}s)", frames, frames / 30)
        Dim runs As Integer = CInt(Val(Setting(cvars, "demo_num_runs", "1")))
        Dim shotFrame As Integer = CInt(Val(Setting(cvars, "demo_screenshot_frame", "0")))
        For run As Integer = 0 To runs - 1
            ' Loop 0 also loads the level, so it is a little slower.
            Dim runFps As Double = If(run = 0, fps * 0.9, fps)
            log &= vbCrLf & "!TimeDemo Run " & run & " Finished."
            log &= vbCrLf & String.Format(CultureInfo.InvariantCulture, "    Play Time: {0:0.00}s, Average FPS: {1:0.00}", frames / runFps, runFps)
            For frame As Integer = 1 To frames
                If (shotFrame > 0 And frame = shotFrame) Or (shotFrame < 0 AndAlso frame Mod -shotFrame = 0) Then
                    Directory.CreateDirectory(Path.Combine(game, "ScreenShots"))
                    Using shot As New System.Drawing.Bitmap(64, 48)
                        shot.Save(Path.Combine(game, "ScreenShots", demo & "_" & run & "_" & frame & ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    End Using
                End If
            Next
        Next
        log &= vbCrLf & "TimeDemo Play Ended, (" & runs & " Runs Performed)"
        File.AppendAllText(logFile, log)
        Return 0
    End Function

    Private Function Setting(ByVal cvars As Dictionary(Of String, String), ByVal name As String, ByVal unset As String) As String
        If cvars.ContainsKey(name) Then Return cvars(name)
        Return unset
    End Function

End Module
