''' <summary>
''' The 編集 menu: copy, cut, delete, edit, add, search, replace, delete by a string, clear.
''' </summary>
Public Class EditTests

    <Fact>
    Public Sub CopyPutsTheSelectedLineOnTheClipboard()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "copied")
                form.TextListBox.SelectedIndex = 1
                ' Press sends the shortcut as real X key input after focusing the form, so the key
                ' binding itself is what gets tested rather than a menu click.
                Press(form, "ctrl+c")
                Assert.Equal("copied", Clipboard.GetText())
                ' Copy must leave the list as it was; the cut test below differs from this one
                ' only in that the line goes.
                Assert.Equal({"a", "copied"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub CutMovesTheSelectedLineToTheClipboard()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "cut", "c")
                form.TextListBox.SelectedIndex = 1
                Press(form, "ctrl+x")
                Assert.Equal("cut", Clipboard.GetText())
                ' Cut takes out index 1, so "c" moves up into that index and two lines remain.
                Assert.Equal({"a", "c"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedLineAndSelectsTheNext()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b", "c")
                form.TextListBox.SelectedIndex = 1
                Press(form, "Delete")
                Assert.Equal({"a", "c"}, Lines(form))
                ' After index 1 of three lines is removed, index 1 holds "c", so the selection
                ' stays at the same index and lands on the next line.
                Assert.Equal("c", form.TextListBox.SelectedItem)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingTheLastLineSelectsTheOneAbove()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b", "c")
                form.TextListBox.SelectedIndex = 2
                ' Clicking the menu item reaches the same command as the Delete key, through its
                ' other entry.
                form.DelToolStripMenuItem.PerformClick()
                Assert.Equal({"a", "b"}, Lines(form))
                ' With index 2 of three lines removed, no line is left at 2, so the selection
                ' moves up to index 1.
                Assert.Equal(1, form.TextListBox.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditReplacesTheDoubleClickedLine()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b")
                Dim shown As String = Nothing
                ' The answer is registered before the double-click, because its timer is what
                ' finds and fills the dialog once the click opens it.
                Answer(Of TextSorter.update)(
                    Sub(d)
                        ' Reading the box before overwriting it checks that the dialog opens
                        ' holding the clicked line's text.
                        shown = d.UpdateTextBox.Text
                        d.UpdateTextBox.Text = "edited"
                        d.UpdateButton.PerformClick()
                    End Sub)
                Xdo("mousemove " & LinePoint(form, 1) & " click --repeat 2 --delay 50 1")
                Assert.Equal("b", shown)
                Assert.Equal({"a", "edited"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddPutsTheLineAtTheGivenNumber()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b")
                Answer(Of TextSorter.Add)(
                    Sub(d)
                        d.AddTextBox.Text = "x"
                        ' The number counts from 1, so "2" puts x before b, at zero-based index 1.
                        d.AddNumTextBox.Text = "2"
                        d.AddButton.PerformClick()
                    End Sub)
                form.AddToolStripMenuItem.PerformClick()
                Assert.Equal({"a", "x", "b"}, Lines(form))
                ' The new line is left selected at its zero-based index.
                Assert.Equal(1, form.TextListBox.SelectedIndex)
                Assert.Equal("文字列を追加しました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddWithNoNumberNotANumberOrOneBeyondTheListAppends()
        WithMainForm(
            Sub(form)
                ' Each input must append: an empty number, text that is no number, and 9, which
                ' lies past the end of a two-line list.
                For Each number As String In {"", "two", "9"}
                    ' The list is reset each round so every input starts from the same two lines.
                    SetLines(form, "a", "b")
                    Answer(Of TextSorter.Add)(
                        Sub(d)
                            d.AddTextBox.Text = "x"
                            d.AddNumTextBox.Text = number
                            d.AddButton.PerformClick()
                        End Sub)
                    form.AddToolStripMenuItem.PerformClick()
                    Assert.Equal({"a", "b", "x"}, Lines(form))
                    ' Appended as the third line, x is selected at index 2.
                    Assert.Equal(2, form.TextListBox.SelectedIndex)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchSelectsTheFirstMatchIgnoringCase()
        WithMainForm(
            Sub(form)
                SetLines(form, "one", "Two", "three")
                Answer(Of TextSorter.search)(
                    Sub(d)
                        ' The term differs in case from "Two", so landing on index 1 shows the
                        ' match ignores case.
                        d.SearchTextBox.Text = "tWO"
                        d.SearchButton.PerformClick()
                    End Sub)
                Press(form, "ctrl+f")
                Assert.Equal(1, form.TextListBox.SelectedIndex)
                Assert.Equal("検索対象が見つかりました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchAgainStepsToTheNextMatchThenSaysNoneIsLeftAndGoesToTheTop()
        WithMainForm(
            Sub(form)
                SetLines(form, "ab", "x", "ab")
                form.TextListBox.SelectedIndex = 0
                ' The dialog offers the last term, so each search only clicks 検索.
                form.searchTargetStr = "ab"
                ' Each Answer handles one dialog only, since its timer is disposed once it finds
                ' one, so every search needs its own.
                Answer(Of TextSorter.search)(Sub(d) d.SearchButton.PerformClick())
                form.SearchSToolStripMenuItem.PerformClick()
                Assert.Equal(2, form.TextListBox.SelectedIndex)
                Answer(Of TextSorter.search)(Sub(d) d.SearchButton.PerformClick())
                Answer(Of Form)(Sub(box) CType(box.AcceptButton, Button).PerformClick(), "検索結果")
                form.SearchSToolStripMenuItem.PerformClick()
                ' After reporting no match, the selection goes back to the top, index 0.
                Assert.Equal(0, form.TextListBox.SelectedIndex)
                Assert.Equal("検索対象は見つかりませんでした。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceChangesEveryOccurrenceInEveryLine()
        WithMainForm(
            Sub(form)
                ' "a-a" holds two occurrences in one line and both must change, giving "z-z"; "b"
                ' has none and stays.
                SetLines(form, "a-a", "b")
                Answer(Of TextSorter.replaceAll)(
                    Sub(d)
                        d.SearchTextBox.Text = "a"
                        d.ReplaceTextBox.Text = "z"
                        d.ReplaceButton.PerformClick()
                    End Sub)
                Press(form, "ctrl+e")
                Assert.Equal({"z-z", "b"}, Lines(form))
                Assert.Equal("文字列を置換しました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceKeepsEmptyLines()
        WithMainForm(
            Sub(form)
                ' The empty middle line must come through the replace as an empty line, neither
                ' dropped nor merged.
                SetLines(form, "a", "", "a")
                Answer(Of TextSorter.replaceAll)(
                    Sub(d)
                        d.SearchTextBox.Text = "a"
                        d.ReplaceTextBox.Text = "z"
                        d.ReplaceButton.PerformClick()
                    End Sub)
                form.ReplaceToolStripMenuItem.PerformClick()
                Assert.Equal({"z", "", "z"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteLinesThatContainAString()
        WithMainForm(
            Sub(form)
                SetLines(form, "apple", "banana", "cherry")
                Answer(Of TextSorter.remove)(
                    Sub(d)
                        ' "an" occurs only in "banana", so exactly one line is removed and the
                        ' message reports 1行.
                        d.RemoveTextBox.Text = "an"
                        d.RemoveButton.PerformClick()
                    End Sub)
                form.SearchRemoveToolStripMenuItem.PerformClick()
                Assert.Equal({"apple", "cherry"}, Lines(form))
                Assert.Equal("1行を削除しました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteLinesThatDoNotContainAString()
        WithMainForm(
            Sub(form)
                SetLines(form, "apple", "banana", "cherry")
                Answer(Of TextSorter.remove)(
                    Sub(d)
                        d.RemoveTextBox.Text = "an"
                        ' This option inverts the rule: lines without "an" are removed, leaving
                        ' only "banana".
                        d.NonHaveStrRadioButton.Checked = True
                        d.RemoveButton.PerformClick()
                    End Sub)
                form.SearchRemoveToolStripMenuItem.PerformClick()
                Assert.Equal({"banana"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheList()
        WithMainForm(
            Sub(form)
                SetLines(form, "a", "b")
                form.ClearToolStripMenuItem.PerformClick()
                Assert.Empty(Lines(form))
                ' Clear leaves no lines and reports it in the status label.
                Assert.Equal("読み込んだテキストをクリアしました。", form.MsgLabel.Text)
            End Sub)
    End Sub

End Class
