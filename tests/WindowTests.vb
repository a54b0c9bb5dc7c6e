''' <summary>
''' The version box, moving a line by a right-button drag, Escape; and what every command does
''' with an empty list.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub VersionBoxShowsTheNameAndVersion()
        Dim version As String = GetType(TextSorter.TextSorter).Assembly.GetName().Version.ToString
        Using program As Process = StartProgram()
            Try
                ' ヘルプ > バージョン情報 by its access keys. Mono gives each label an X window named by
                ' its text, so what the box shows is read from the window names.
                Xdo("key alt+h sleep 0.3 key v")
                Dim windows As String = " --onlyvisible --pid " & program.Id & " --name "
                Dim versionLabel As String = version.Replace(".", "\.") & "$"
                Assert.Equal("バージョン " & version, Xdo("search --sync" & windows & versionLabel & " getwindowname"))
                ' The main window and the box's title label.
                Assert.Equal(2, Xdo("search" & windows & "^TextSorter$").Split(CChar(vbLf)).Length)
                ' OK closes the box.
                Xdo("key Return")
                Assert.Equal("", Xdo("search" & windows & versionLabel))
            Finally
                program.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Presses the right button on the line at index from, moves to the given point and releases.
    ''' </summary>
    Private Sub RightDrag(ByVal form As TextSorter.TextSorter, ByVal from As Integer, ByVal target As String)
        Xdo("mousemove " & LinePoint(form, from) & " mousedown 3 sleep 0.3 mousemove " & target &
            " sleep 0.3 mousemove_relative 0 1 sleep 0.3 mouseup 3")
    End Sub

    <Fact>
    Public Sub RightButtonDragMovesALineDown()
        WithMainForm(
            Sub(form)
                SetLines(form, "l0", "l1", "l2", "l3", "l4")
                RightDrag(form, 0, LinePoint(form, 3))
                Assert.Equal({"l1", "l2", "l0", "l3", "l4"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub RightButtonDragMovesALineUpOrBelowTheLast()
        WithMainForm(
            Sub(form)
                SetLines(form, "l0", "l1", "l2", "l3")
                RightDrag(form, 3, LinePoint(form, 1))
                Assert.Equal({"l0", "l3", "l1", "l2"}, Lines(form))
                Dim below As Point = form.TextListBox.PointToScreen(New Point(10, form.TextListBox.ClientSize.Height - 10))
                RightDrag(form, 0, below.X & " " & below.Y)
                Assert.Equal({"l3", "l1", "l2", "l0"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub TextDraggedInFromElsewhereIsNotDropped()
        WithMainForm(
            Sub(form)
                SetLines(form, "l0", "l1")
                DragFromElsewhere(form, "text", LinePoint(form, 0))
                Assert.Equal({"l0", "l1"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub EscapeClearsTheSelectionAndClosesEachDialog()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b")
                form.TextListBox.SelectedIndex = 1
                Press(form, "Escape")
                Assert.Equal(-1, form.TextListBox.SelectedIndex)
                For Each item As ToolStripMenuItem In {form.UpdateToolStripMenuItem, form.AddToolStripMenuItem,
                        form.SearchSToolStripMenuItem, form.ReplaceToolStripMenuItem, form.SearchRemoveToolStripMenuItem,
                        form.StrJoinToolStripMenuItem, form.IfSortToolStripMenuItem}
                    ' The edit and sort-by-part dialogs open only with a line selected.
                    form.TextListBox.SelectedIndex = 0
                    Answer(Of Form)(Sub(d) Press(d, "Escape"))
                    ' A dialog that stays open never lets the click return, and the test times out.
                    item.PerformClick()
                    Assert.Equal({"a", "b"}, Lines(form))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub CommandsOnAnEmptyListDoNothing()
        WithMainForm(
            Sub(form)
                Dim status As String = form.MsgLabel.Text
                ' None of these may open a dialog: it would stay open, and the test time out.
                For Each item As ToolStripItem In {form.CopyToolStripMenuItem, form.CutToolStripMenuItem,
                        form.DelToolStripMenuItem, form.UpdateToolStripMenuItem, form.SearchSToolStripMenuItem,
                        form.ReplaceToolStripMenuItem, form.SearchRemoveToolStripMenuItem, form.ClearToolStripMenuItem,
                        form.AscSortToolStripMenuItem, form.DescSortToolStripMenuItem, form.ReverseToolStripMenuItem,
                        form.RandomToolStripMenuItem, form.IfSortToolStripMenuItem, form.RepeatDelRToolStripMenuItem,
                        form.TrimToolStripMenuItem, form.RTrimToolStripMenuItem, form.LTrimToolStripMenuItem,
                        form.NullStrRemToolStripMenuItem, form.StrJoinToolStripMenuItem}
                    item.PerformClick()
                Next
                Assert.Empty(Lines(form))
                Assert.Equal(status, form.MsgLabel.Text)
            End Sub)
    End Sub

End Class
