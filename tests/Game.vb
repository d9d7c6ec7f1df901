Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: make-game folders, Form1 started as the program starts it, and the
' answers to the dialogs that it opens.
Public Module Game
    Public ReadOnly Repo As String = FindRepo(Environment.CurrentDirectory)
    Public ReadOnly Retail As String = MakeGame("retail", "6156")
    Public ReadOnly Demo As String = MakeGame("demo", "5000")
    Public ReadOnly Levels As String = Retail & "Game/Levels/"
    Public ReadOnly PathCfg As String = Application.StartupPath & "/path.cfg"

    Private Function FindRepo(ByVal dir As String) As String
        If Directory.Exists(Path.Combine(dir, "stubs")) Then Return dir & "/"
        Return FindRepo(Path.GetDirectoryName(dir))
    End Function

    Function MakeGame(ByVal name As String, ByVal build As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "benchmarktool-tests", name)
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Dim info As New ProcessStartInfo("bash", """" & Repo & "stubs/make-game"" """ & dir & """ " & build) With {.UseShellExecute = False}
        Process.Start(info).WaitForExit()
        Return dir & "/"
    End Function

    ' Form1_Load reads path.cfg beside the running program and the profile under "userprofile".
    Function Start(Optional ByVal gameDir As String = Nothing, Optional ByVal freshIni As Boolean = True, Optional ByVal profile As String = Nothing) As Form1
        If gameDir Is Nothing Then gameDir = Retail
        File.WriteAllText(PathCfg, gameDir)
        If freshIni Then File.Delete(Application.StartupPath & "/BenchmarkTool.ini")
        Environment.SetEnvironmentVariable("userprofile", If(profile, gameDir & "profile"))
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ' Runs act and answers every dialog that it opens with its accept button, first typing name
    ' into a file dialog's name box; returns each dialog's title and message.
    Function Answer(ByVal act As Action, Optional ByVal name As String = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Ticking(act, Sub()
                 For Each dlg As Form In Application.OpenForms.Cast(Of Form)().ToList()
                     If dlg.GetType().Namespace <> "System.Windows.Forms" OrElse Not answered.Add(dlg) Then Continue For
                     Dim text As FieldInfo = dlg.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                     seen.Add(dlg.Text & If(text Is Nothing, "", ": " & text.GetValue(dlg)))
                     If name IsNot Nothing Then
                         For Each box As ComboBox In Boxes(dlg)
                             If box.Visible And box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = name
                         Next
                     End If
                     CType(If(dlg.AcceptButton, dlg.CancelButton), Button).PerformClick()
                 Next
                 End Sub)
        Return seen
    End Function

    ' Runs act while tick is called every 100 ms on the form's thread.
    Sub Ticking(ByVal act As Action, ByVal tick As Action)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub() tick()
        t.Start()
        act()
        t.Stop()
    End Sub

    Private Function Boxes(ByVal parent As Control) As IEnumerable(Of ComboBox)
        Return parent.Controls.OfType(Of ComboBox)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Boxes))
    End Function

    ' Keeps the form answering for about the given number of milliseconds.
    Sub Wait(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
        End While
    End Sub
End Module
