''' <summary>
''' The 並び替え menu: sort ascending and descending, reverse, shuffle, sort by a part of each
''' line.
''' </summary>
Public Class SortTests

    <Fact>
    Public Sub SortAscending()
        WithMainForm(
            Sub(form)
                ' Three lines out of order; ascending gives a, b, c.
                SetLines(form, "b", "c", "a")
                form.AscSortToolStripMenuItem.PerformClick()
                Assert.Equal({"a", "b", "c"}, Lines(form))
                Assert.Equal("昇順にソートしました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SortButtonAlternatesAscendingAndDescendingUntilClear()
        WithMainForm(
            Sub(form)
                SetLines(form, "b", "c", "a")
                ' The first click sorts ascending and the second descending, so each click flips
                ' the direction.
                form.SortButton.PerformClick()
                Assert.Equal({"a", "b", "c"}, Lines(form))
                form.SortButton.PerformClick()
                Assert.Equal({"c", "b", "a"}, Lines(form))
                ' After a third click the next would be descending; Clear resets the toggle, so
                ' the click after it sorts ascending again.
                form.SortButton.PerformClick()
                form.ClearButton.PerformClick()
                SetLines(form, "b", "c", "a")
                form.SortButton.PerformClick()
                Assert.Equal({"a", "b", "c"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub SortDescending()
        WithMainForm(
            Sub(form)
                SetLines(form, "b", "c", "a")
                form.DescSortToolStripMenuItem.PerformClick()
                Assert.Equal({"c", "b", "a"}, Lines(form))
                Assert.Equal("降順にソートしました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReverseTheOrder()
        WithMainForm(
            Sub(form)
                ' Reversing ignores content: 1, 3, 2 read backwards is 2, 3, 1.
                SetLines(form, "1", "3", "2")
                form.ReverseToolStripMenuItem.PerformClick()
                Assert.Equal({"2", "3", "1"}, Lines(form))
                Assert.Equal("並びを逆転させました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShuffleKeepsEveryLineInAnotherOrder()
        WithMainForm(
            Sub(form)
                ' Twenty lines, "1" to "20".
                Dim before As String() = Enumerable.Range(1, 20).Select(Function(i) CStr(i)).ToArray()
                SetLines(form, before)
                form.RandomToolStripMenuItem.PerformClick()
                Dim after As String() = Lines(form)
                ' Twenty lines keep their order by chance about once in 20! shuffles.
                Assert.NotEqual(before, after)
                ' Sorting both sides as strings compares them as multisets: no line lost and none
                ' doubled.
                Assert.Equal(before.OrderBy(Function(s) s), after.OrderBy(Function(s) s))
                Assert.Equal("ランダムに並び替えました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Selects a line, opens 並び替え > 条件を指定してソート and fills its boxes.
    ''' </summary>
    Private Sub SortByPart(ByVal form As TextSorter.TextSorter, ByVal start As String, ByVal length As String, ByVal ascending As Boolean)
        form.TextListBox.SelectedIndex = 0
        Answer(Of TextSorter.ifSort)(
            Sub(d)
                ' The start counts from 1: "2" with length "1" takes each line's second character.
                d.indexTextBox.Text = start
                d.lenTextBox.Text = length
                d.DescRadioButton.Checked = Not ascending
                d.ifSortButton.PerformClick()
            End Sub)
        form.IfSortToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub SortByPartOfEachLine()
        WithMainForm(
            Sub(form)
                SetLines(form, "b2", "a3", "c1")
                ' The keys of b2, a3, c1 are 2, 3, 1, and ascending by key gives c1, b2, a3.
                SortByPart(form, "2", "1", True)
                Assert.Equal({"c1", "b2", "a3"}, Lines(form))
                Assert.Equal("指定文字列でソートしました。", form.MsgLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SortByPartDescendingPutsLinesShorterThanTheStartLast()
        WithMainForm(
            Sub(form)
                SetLines(form, "b", "b2", "a3", "c1")
                SortByPart(form, "2", "1", False)
                ' "b" is one character long and has no second character; the others have keys 3,
                ' 2, 1 in descending order, and "b" goes last.
                Assert.Equal({"a3", "b2", "c1", "b"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub SortByPartWithNoLengthUsesTheRestOfTheLine()
        WithMainForm(
            Sub(form)
                SetLines(form, "xb9", "xa1")
                ' With no length the key runs from character 2 to the end, "b9" and "a1", so xa1
                ' comes first.
                SortByPart(form, "2", "", True)
                Assert.Equal({"xa1", "xb9"}, Lines(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub SortByPartWithNoStartLeavesTheList()
        WithMainForm(
            Sub(form)
                SetLines(form, "b2", "a3", "c1")
                SortByPart(form, "", "1", True)
                ' An empty start sorts nothing, and the lines keep the order they were set in.
                Assert.Equal({"b2", "a3", "c1"}, Lines(form))
            End Sub)
    End Sub

End Class
