''' <summary>
''' The ファイル menu, the start and dropped files: start, open, multi-file mode, drop, save, quit.
''' </summary>
Public Class FileTests

    <Fact>
    Public Sub StartWithTwoFilesLoadsBothInMultiFileMode()
        ' TempFile makes a new folder on each call, so the two files lie in different folders.
        Dim a As String = TempFile("a.txt", "a1", "a2")
        Dim b As String = TempFile("b.txt", "b1")
        ' The saved file sits beside a and is read only after the program has been killed.
        Dim saved As String = Path.Combine(Path.GetDirectoryName(a), "saved.txt")
        ' Both paths go to the program as command-line arguments; StartProgram returns once the
        ' window has the focus.
        Using program As Process = StartProgram(a, b)
            Try
                ' The lines are read back as a user would get them: Ctrl+S and a name to save to.
                ' The save dialog takes the focus when it opens. xdotool matches no Japanese title, so
                ' the dialog is known by its Save button.
                Xdo("key ctrl+s")
                ' --sync waits for the save dialog to show; the half-second sleep gives it time to
                ' take the focus before the path is typed.
                Xdo("search --sync --onlyvisible --pid " & program.Id & " --name ^Save$ sleep 0.5")
                Xdo("type " & saved)
                Xdo("key Return")
                Dim waited As Integer = 0
                ' The file may exist before its lines are written, so the loop waits for a
                ' non-empty file and gives up after about ten seconds.
                Do Until (File.Exists(saved) AndAlso New FileInfo(saved).Length > 0) OrElse waited > 10000
                    Thread.Sleep(100)
                    waited += 100
                Loop
            Finally
                ' The program is killed in every case, so a failed save cannot leave it running
                ' after the test.
                program.Kill()
            End Try
        End Using
        ' In single-file mode the second file would have replaced the first.
        Assert.Equal({"a1", "a2", "b1"}, File.ReadAllLines(saved))
    End Sub

    <Fact>
    Public Sub OpenReplacesTheListInSingleFileMode()
        Dim file As String = TempFile("open.txt", "x", "y")
        WithMainForm(
            Sub(form)
                SetLines(form, "old")
                ' ChooseFile is set before the key opens the dialog; its timer answers the open
                ' dialog by typing the path.
                ChooseFile(file)
                Press(form, "ctrl+o")
                Assert.Equal({"x", "y"}, Lines(form))
                ' The message names the file without its folder.
                Assert.Equal("ファイルを開きました。 ( open.txt )", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenAppendsInMultiFileMode()
        Dim file As String = TempFile("more.txt", "x")
        WithMainForm(
            Sub(form)
                SetLines(form, "old")
                ' With multi-file mode on, opening adds the file's lines after the existing ones
                ' instead of replacing them.
                form.PluralFileCheckBox.Checked = True
                ChooseFile(file)
                form.OpenToolStripMenuItem.PerformClick()
                Assert.Equal({"old", "x"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub MultiFileModeBoxAndMenuItemStayInStep()
        WithMainForm(
            Sub(form)
                ' Checking the box must check the menu item too and change the status message.
                form.PluralFileCheckBox.Checked = True
                Assert.True(form.PluralFileToolStripMenuItem.Checked)
                Assert.Equal("複数のファイルを読み込めます。", form.MsgLabel.Text)
                ' A click on the menu item turns both off, and a second click turns both on again.
                form.PluralFileToolStripMenuItem.PerformClick()
                Assert.False(form.PluralFileCheckBox.Checked)
                Assert.False(form.PluralFileToolStripMenuItem.Checked)
                Assert.Equal("１つのファイルのみを読み込めます。", form.MsgLabel.Text)
                form.PluralFileToolStripMenuItem.PerformClick()
                Assert.True(form.PluralFileCheckBox.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub DroppedFilesAreOpened()
        Dim first As String = TempFile("first.txt", "f1")
        Dim second As String = TempFile("second.txt", "s1", "s2")
        WithMainForm(
            Sub(form)
                ' Multi-file mode is set so the second dropped file is added after the first
                ' rather than replacing it.
                form.PluralFileCheckBox.Checked = True
                ' The drag starts outside the list and ends on it, carrying a file-drop list of
                ' two paths; their lines come in path order.
                DragFromElsewhere(form, New DataObject(DataFormats.FileDrop, {first, second}), PointOf(form.TextListBox))
                Assert.Equal({"f1", "s1", "s2"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheLinesUnderTheLastOpenedName()
        Dim opened As String = TempFile("named.txt", "b", "a")
        Dim target As String = Path.Combine(Path.GetDirectoryName(opened), "out.txt")
        WithMainForm(
            Sub(form)
                ChooseFile(opened)
                form.OpenToolStripMenuItem.PerformClick()
                ' Sorting changes the lines, so the saved file shows the list's content, not a
                ' copy of the opened file.
                form.AscSortToolStripMenuItem.PerformClick()
                Dim offered As New List(Of String)
                ' offered collects the name the save dialog proposes, expected to be the opened
                ' file's name without its folder.
                ChooseFile(target, offered)
                Press(form, "ctrl+s")
                Assert.Equal({"named.txt"}, offered)
                Assert.Equal({"a", "b"}, File.ReadAllLines(target))
                Assert.Equal("ファイル保存しました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveThatFailsSaysSo()
        WithMainForm(
            Sub(form)
                SetLines(form, "a")
                Dim told As String = Nothing
                ' No one, root included, can make a file in /proc.
                ChooseFile("/proc/saved.txt")
                ' The box is answered by its default button so the save command can return.
                Answer(Of Form)(
                    Sub(box)
                        told = box.Text
                        CType(box.AcceptButton, Button).PerformClick()
                    End Sub, "ファイル保存")
                form.SaveToolStripMenuItem.PerformClick()
                Assert.Equal("ファイル保存", told)
                ' Only the absence of the success text is checked; the failure wording is left
                ' open.
                Assert.NotEqual("ファイル保存しました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub QuitClosesTheWindow()
        WithMainForm(
            Sub(form)
                ' Closing disposes the form, which IsDisposed shows as soon as the click returns.
                form.CloseToolStripMenuItem.PerformClick()
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub

End Class
