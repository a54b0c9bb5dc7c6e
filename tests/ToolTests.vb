''' <summary>
''' The ツール menu: delete repeated lines, trim, delete empty lines, add a string to every line.
''' </summary>
Public Class ToolTests

    <Fact>
    Public Sub DeleteRepeatedLinesKeepsTheFirstOfEach()
        WithMainForm(
            Sub(form)
                ' Later copies of a and b are removed; the first of each keeps its place.
                SetLines(form, "a", "b", "a", "c", "b")
                form.RepeatDelButton.PerformClick()
                Assert.Equal({"a", "b", "c"}, Lines(form))
                Assert.Equal("重複項目を削除しました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrimSpacesAtBothEndsLineEndsAndLineStarts()
        WithMainForm(
            Sub(form)
                SetLines(form, "  a  ")
                ' Each of the three trims starts from the same padded line: Trim strips both ends,
                ' RTrim the end, LTrim the start.
                form.TrimToolStripMenuItem.PerformClick()
                Assert.Equal({"a"}, Lines(form))
                SetLines(form, "  a  ")
                form.RTrimToolStripMenuItem.PerformClick()
                Assert.Equal({"  a"}, Lines(form))
                SetLines(form, "  a  ")
                form.LTrimToolStripMenuItem.PerformClick()
                Assert.Equal({"a  "}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub TrimLeavesTabs()
        WithMainForm(
            Sub(form)
                ' Spaces sit outside the tabs; only the spaces are removed, so a tab stays at each
                ' end.
                SetLines(form, " " & vbTab & "a" & vbTab & " ")
                form.TrimButton.PerformClick()
                Assert.Equal({vbTab & "a" & vbTab}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteEmptyLinesKeepsLinesOfSpaces()
        WithMainForm(
            Sub(form)
                ' The line holding one space is not empty and is kept; only the zero-length line
                ' goes.
                SetLines(form, "a", "", " ", "b")
                form.NullStrDelButton.PerformClick()
                Assert.Equal({"a", " ", "b"}, Lines(form))
                Assert.Equal("空行を取り除きました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Opens ツール > 前後に文字を追加, types the text, picks where it goes and clicks 追加.
    ''' </summary>
    Private Sub Join(ByVal form As TextSorter.TextSorter, ByVal text As String, ByVal where As Func(Of TextSorter.strJoin, RadioButton))
        Answer(Of TextSorter.strJoin)(
            Sub(d)
                d.JoinTextBox.Text = text
                ' The checked radio button decides where the text is added.
                where(d).Checked = True
                d.JoinButton.PerformClick()
            End Sub)
        form.StrJoinToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub AddAStringToBothEndsOfEveryLine()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b")
                ' This option adds the string at both ends of each line.
                Join(form, "*", Function(d) d.ZengoRadioButton)
                Assert.Equal({"*a*", "*b*"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddAStringBeforeOrAfterEveryLine()
        WithMainForm(
            Sub(form)
                SetLines(form, "a")
                Join(form, "<", Function(d) d.MaeRadioButton)
                Assert.Equal({"<a"}, Lines(form))
                ' Adding after a line that already has the prefix shows that each option acts on
                ' the current text, giving "<a>".
                Join(form, ">", Function(d) d.UshiroRadioButton)
                Assert.Equal({"<a>"}, Lines(form))
            End Sub)
    End Sub

End Class
