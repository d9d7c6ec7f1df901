''' <summary>
''' Exercises the run queue in ListBox1: adding entries with Button9, clearing with Button8, saving
''' to a file and importing it back, AA raising shader quality, and drag-and-drop reordering. Each
''' test starts its own Form1 on the stub retail game and checks the entry strings, Label25, and the
''' error lines in TextBox3. Clicks that open dialogs go through Answer, which answers them, typing
''' a file name where one is given, and returns what each dialog said.
''' </summary>
Public Class QueueTests

    <Fact>
    Public Sub AddQueuesEntryAndRefusesBadTimeOrLoopsWithFlash()
        Using f As Form1 = Start()
            f.txtruns.Text = "4"
            f.Button9.PerformClick()
            ' With default boxes the entry reads resolution, AA in quotes, preset, "#" loops and
            ' "@" time of day; Label25 matches the 4 loops just queued.
            Assert.Equal("1024x768 'No AA' Quality-High #4 times @ 12", f.ListBox1.Items(0))
            Assert.Equal("4", f.Label25.Text)

            ' 25 is just above the accepted range of 0 to 24.
            f.txtTOD.Text = "25"
            f.Button9.PerformClick()
            Assert.Equal("Error - Time of Day only accepts numbers 0 - 24" & vbCrLf, f.TextBox3.Text)
            Assert.True(f.Panel1.Visible)
            Assert.Equal(System.Drawing.Color.Red, f.Button9.ForeColor)
            ' Wait keeps pumping messages, so the form's own timer can hide the panel and restore
            ' the button colour within 1.5 s; a plain sleep would block it.
            Wait(1500)
            Assert.False(f.Panel1.Visible)
            Assert.Equal(System.Drawing.Color.DarkBlue, f.Button9.ForeColor)

            f.txtTOD.Text = "12"
            ' 0 is just below the accepted range of 1 to 99.
            f.txtruns.Text = "0"
            f.Button9.PerformClick()
            Assert.Equal("Error - Demo Loops only accepts numbers 1 - 99" & vbCrLf, f.TextBox3.Text)
            ' A refused entry must leave the queue and Label25 as they were.
            Assert.Equal(1, f.ListBox1.Items.Count)
            Assert.Equal("4", f.Label25.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheQueue()
        Using f As Form1 = Start()
            f.Button9.PerformClick()
            f.Button9.PerformClick()
            f.Button8.PerformClick()
            Assert.Empty(f.ListBox1.Items)
            ' Label25 is expected to drop to "0" together with the list.
            Assert.Equal("0", f.Label25.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesQueueAndImportReadsItBackRaisingShaders()
        Dim saved As String = Path.GetTempPath() & "benchmarktool-tests/queue.txt"
        File.Delete(saved)
        Using f As Form1 = Start()
            f.SaveFileDialog1.FileName = saved
            ' With an empty queue, Save is expected to open no dialog and write no file.
            Assert.Empty(Answer(AddressOf f.Button2.PerformClick))
            Assert.False(File.Exists(saved))

            f.Button9.PerformClick()
            ' A different AA gives a second entry distinct from the first; both carry the default
            ' of 3 loops.
            f.ComboBoxAA.Text = "4x"
            f.Button9.PerformClick()
            Answer(AddressOf f.Button2.PerformClick)
            Dim queue() As String = {"1024x768 'No AA' Quality-High #3 times @ 12", "1024x768 '4x' Quality-High #3 times @ 12"}
            Assert.Equal(queue, File.ReadAllLines(saved))

            f.Button8.PerformClick()
            ' Lowering shaders before import checks that importing an AA entry raises them again.
            f.cmbShaders.Text = "Low"
            ' The saved path is typed into the open dialog's name box, and the returned list is
            ' searched for the info message.
            Dim seen As List(Of String) = Answer(AddressOf f.ToolStripMenuItem3.PerformClick, saved)
            Assert.Equal(queue, f.ListBox1.Items.Cast(Of String)())
            Assert.Equal("High", f.cmbShaders.Text)
            Assert.Contains("Info: Shaders automatically set to high, as required by the game.", seen)
        End Using
    End Sub

    <Fact>
    Public Sub AaRaisesLowOrMediumShadersWithMessageOnly()
        Using f As Form1 = Start()
            f.cmbShaders.Text = "Medium"
            ' Medium shaders with 2x AA is expected to give exactly one info dialog and raise
            ' shaders to High.
            Assert.Equal({"Info: Shaders automatically set to high, as required by AA for the game."}, Answer(Sub() f.ComboBoxAA.Text = "2x"))
            Assert.Equal("High", f.cmbShaders.Text)
            Assert.Equal("Custom", f.cmbglobal.Text)
            ' With shaders already High, another AA choice is expected to open no dialog.
            Assert.Empty(Answer(Sub() f.ComboBoxAA.Text = "8xQ"))
        End Using
    End Sub

    <Fact>
    Public Sub DroppingAnEntryMovesItToTheRowUnderTheDropOrToTheEnd()
        Using f As Form1 = Start()
            ' Loops of 1, 2 and 3 make the three entries distinct, so their order can be checked.
            For Each runs As String In {"1", "2", "3"}
                f.txtruns.Text = runs
                f.Button9.PerformClick()
            Next
            Dim queue() As String = f.ListBox1.Items.Cast(Of String)().ToArray()
            Dim drop = Sub(entry As String, at As System.Drawing.Point)
                           Dim screen As System.Drawing.Point = f.ListBox1.PointToScreen(at)
                           ' DragEventArgs takes screen coordinates, so the client point is
                           ' converted first.
                           Dim args As New DragEventArgs(New DataObject(DataFormats.Text, entry), 0, screen.X, screen.Y, DragDropEffects.Move, DragDropEffects.Move)
                           ' OnDragDrop is protected on Control, so it is called through
                           ' reflection to run the list's drop handling without a real mouse drag.
                           GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListBox1, {args})
                       End Sub

            ' A point 5 px inside row 2 is expected to move entry 0 there and select it.
            drop(queue(0), f.ListBox1.GetItemRectangle(2).Location + New System.Drawing.Size(5, 5))
            Assert.Equal({queue(1), queue(2), queue(0)}, f.ListBox1.Items.Cast(Of String)())
            Assert.Equal(2, f.ListBox1.SelectedIndex)

            ' A point 5 px above the list's bottom edge lies below the three rows, so the entry is
            ' expected to go to the end.
            drop(queue(1), New System.Drawing.Point(5, f.ListBox1.ClientSize.Height - 5))
            Assert.Equal({queue(2), queue(0), queue(1)}, f.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub
End Class
