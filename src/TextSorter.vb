' Provides a Windows Forms window whose list box holds one text line per item and lets the user
' load, edit, reorder, filter and save those lines. Menu items, buttons, keyboard shortcuts and
' drag-and-drop route into a small set of private routines. The *Dl routines show a modal dialog
' form, read its controls, then call the routine that changes TextListBox. Most bulk edits copy
' the items out, transform them, clear the list and add them back, and most then write a status
' line to MsgLabel. Shared form state includes sortFlg, which makes the Sort button alternate
' direction, plural-file mode, which decides whether opening a file appends or replaces, and the
' two drag indices that link MouseDown to DragDrop.
Imports System.IO
Imports System.Text

Public Class TextSorter
    ''' <summary>
    ''' True means the next press of SortButton sorts ascending; AscSort clears it, and DescSort,
    ''' ReverseTextList and ClearText set it, so the button alternates between the two directions.
    ''' </summary>
    Dim sortFlg As Boolean = True
    Dim msgOneFile As String = "１つのファイルのみを読み込めます。"
    Dim msgManyFile As String = "複数のファイルを読み込めます。"
    ''' <summary>
    ''' File name without folder from the last Open call, offered as the default name in the save
    ''' dialog; it starts as a placeholder name for a new text.
    ''' </summary>
    Dim lastOpenFileName As String = "新規テキスト.txt"
    ''' <summary>
    ''' Holds the term last entered in the search, remove or replace dialog; unlike the other fields
    ''' it is public.
    ''' </summary>
    Public searchTargetStr As String = ""
    ''' <summary>
    ''' Index of the line being dragged with the right mouse button, or -1 when no reorder drag is
    ''' under way; TextListBox_DragEnter accepts a Move only while it is set.
    ''' </summary>
    Dim beforItemIndex As Integer = -1
    ''' <summary>
    ''' Index the dragged line is dropped onto, set in TextListBox_DragDrop and reset to -1 together
    ''' with beforItemIndex.
    ''' </summary>
    Dim afterItemIndex As Integer = -1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lets the form see key presses before the focused list box, so the Form1_KeyDown
        ' shortcuts work whatever control has focus.
        KeyPreview = True

        PluralFileCheckBox.Checked = False
        PluralFileToolStripMenuItem.Checked = False
        MsgLabel.Text = msgOneFile

        ' Element 0 is the program path, so more than two elements means two or more file paths
        ' were passed; plural mode is turned on first so each Open appends instead of clearing the
        ' previous file's lines.
        Dim cmds As String() = System.Environment.GetCommandLineArgs()
        If cmds.Length > 2 Then
            PluralFileCheckBox.Checked = True
            PluralFileToolStripMenuItem.Checked = True
            MsgLabel.Text = msgManyFile
        End If
        Dim i As Integer
        For i = 1 To cmds.Length - 1
            Me.Open(cmds(i))
        Next

    End Sub



    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+X copies and then removes, so the removed line ends up on the clipboard; Ctrl+C and
        ' Ctrl+X act on the selected line only.
        If e.Control Then

            If e.KeyCode = Keys.S Then
                Me.SaveFileDl()
            ElseIf e.KeyCode = Keys.O Then
                Me.OpenFileDl()
            ElseIf e.KeyCode = Keys.F Then
                Me.searchDl()
            ElseIf e.KeyCode = Keys.E Then
                Me.replaceDl()
            ElseIf e.KeyCode = Keys.C Then
                Me.CopySelectText()
            ElseIf e.KeyCode = Keys.X Then
                Me.CopySelectText()
                Me.RemoveSelectText()
            End If


        End If

        ' Delete and Escape work with or without Ctrl; Escape only clears the selection and leaves
        ' the lines as they are.
        If e.KeyCode = Keys.Delete Then
            Me.RemoveSelectText()
        End If

        If e.KeyCode = Keys.Escape Then
            Me.TextListBox.ClearSelected()
        End If


    End Sub


    Private Sub SortButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortButton.Click
        ' Each sort flips sortFlg, so repeated clicks alternate between ascending and descending.
        If sortFlg Then
            Me.AscSort()
        Else
            Me.DescSort()
        End If

    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        Me.ClearText()
    End Sub

    Private Sub RepeatDelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatDelButton.Click
        Me.RemoveRepeat()
    End Sub

    Private Sub TrimButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrimButton.Click
        Me.TrimListBox()
    End Sub


    Private Sub NullStrDelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NullStrDelButton.Click
        Me.RemoveNullString()
    End Sub

    Private Sub PluralCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PluralFileCheckBox.CheckedChanged
        ' Keeps the menu check mark in step with the check box; the label tells whether opening a
        ' file replaces the list or adds to it.
        PluralFileToolStripMenuItem.Checked = Me.PluralFileCheckBox.Checked
        If PluralFileCheckBox.Checked Then
            MsgLabel.Text = msgManyFile
        Else
            MsgLabel.Text = msgOneFile
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Me.OpenFileDl()
    End Sub


    Private Sub PluralToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PluralFileToolStripMenuItem.Click
        Me.PluralFileCheckBox.Checked = Me.PluralFileToolStripMenuItem.Checked
        If PluralFileToolStripMenuItem.Checked Then
            Me.PluralFileCheckBox.Checked = False
        Else
            Me.PluralFileCheckBox.Checked = True
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Me.SaveFileDl()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Me.CopySelectText()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Me.CopySelectText()
        Me.RemoveSelectText()
    End Sub

    Private Sub DelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelToolStripMenuItem.Click
        Me.RemoveSelectText()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Me.updateDl()
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Me.addTextDl()
    End Sub

    Private Sub SearchSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchSToolStripMenuItem.Click
        Me.searchDl()
    End Sub

    Private Sub ReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceToolStripMenuItem.Click
        Me.replaceDl()
    End Sub

    Private Sub SearchRemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchRemoveToolStripMenuItem.Click
        Me.removeDl()
    End Sub


    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Me.ClearText()
    End Sub

    Private Sub AscSortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AscSortToolStripMenuItem.Click
        Me.AscSort()

    End Sub


    Private Sub DescSortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescSortToolStripMenuItem.Click
        Me.DescSort()
    End Sub

    Private Sub ReverseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReverseToolStripMenuItem.Click
        Me.ReverseTextList()
    End Sub

    Private Sub RandomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomToolStripMenuItem.Click
        Me.RandomTextList()
    End Sub

    Private Sub RepeatDelRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatDelRToolStripMenuItem.Click
        Me.RemoveRepeat()
    End Sub

    Private Sub TrimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrimToolStripMenuItem.Click
        Me.TrimListBox()
    End Sub

    Private Sub RTrimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTrimToolStripMenuItem.Click
        Me.RTrimListBox()
    End Sub

    Private Sub LTrimToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTrimToolStripMenuItem.Click
        Me.LTrimListBox()
    End Sub

    Private Sub NullStrRemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NullStrRemToolStripMenuItem.Click
        Me.RemoveNullString()
    End Sub

    Private Sub StrJoinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrJoinToolStripMenuItem.Click
        Me.joinTextDl()
    End Sub

    Private Sub IfSortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IfSortToolStripMenuItem.Click
        Me.ifSortDl()
    End Sub

    Private Sub VerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerToolStripMenuItem.Click
        My.Forms.AboutBox1.ShowDialog()
    End Sub

    Private Sub TextListBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextListBox.DoubleClick
        Me.updateDl()
    End Sub

    Private Sub searchDl()
        ' An empty list gets no dialog at all, as in the other dialog routines that check Count
        ' first.
        If TextListBox.Items.Count = 0 Then
        Else
            Dim sForm As New search
            ' Forms shown with ShowDialog are not disposed when they close, so the dialog is
            ' disposed here after its text box has been read.
            If sForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                searchTargetStr = sForm.SearchTextBox.Text
                SearchText(searchTargetStr)
            End If
            sForm.Dispose()
        End If

    End Sub

    Private Sub removeDl()
        If TextListBox.Items.Count = 0 Then
        Else
            Dim r1 As New remove
            If r1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                searchTargetStr = r1.RemoveTextBox.Text
                ' A checked HaveStrRadioButton passes True, which removes the lines that contain
                ' the text; otherwise the lines without it are removed.
                RemoveSearchText(searchTargetStr, r1.HaveStrRadioButton.Checked)
            End If
            r1.Dispose()
        End If

    End Sub

    Private Sub replaceDl()
        If TextListBox.Items.Count = 0 Then
        Else
            Dim rep1 As New replaceAll
            If rep1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                searchTargetStr = rep1.SearchTextBox.Text
                ReplaceText(searchTargetStr, rep1.ReplaceTextBox.Text)
            End If
            rep1.Dispose()
        End If

    End Sub

    Private Sub addTextDl()
        ' This dialog opens on an empty list as well, so a first line can be added.
        Dim add1 As New Add
        If add1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The position is passed as raw text; AddText decides what to do with an empty or
            ' unusable value.
            AddText(add1.AddTextBox.Text, add1.AddNumTextBox.Text)
        End If
        add1.Dispose()

    End Sub

    Private Sub joinTextDl()
        If TextListBox.Items.Count = 0 Then
        Else
            Dim s1 As New strJoin
            If s1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If s1.JoinTextBox.ToString <> "" Then
                    Dim joinStrM As String = s1.JoinTextBox.Text
                    Dim joinStrU As String = s1.JoinTextBox.Text
                    ' With MaeRadioButton checked the suffix is blanked and the text goes only
                    ' before each line; with UshiroRadioButton checked the prefix is blanked and
                    ' it goes only after; with neither it goes on both sides. With text "-" and
                    ' line "x" that gives "-x", "x-" or "-x-".
                    If s1.MaeRadioButton.Checked Then
                        joinStrU = ""
                    End If
                    If s1.UshiroRadioButton.Checked Then
                        joinStrM = ""
                    End If
                    ' Assigning Items.Item(i) replaces the line in place, keeping its position and
                    ' the item count.
                    For i = 0 To TextListBox.Items.Count - 1
                        TextListBox.Items.Item(i) = joinStrM & TextListBox.Items.Item(i).ToString & joinStrU
                    Next
                End If
            End If
            s1.Dispose()
        End If

    End Sub


    Private Sub updateDl()

        ' Or evaluates both sides; the dialog opens only when a line is selected, and its text
        ' then replaces that line at the same index.
        If TextListBox.Items.Count = 0 Or TextListBox.SelectedIndex = -1 Then
        Else
            Dim u1 As New update
            Dim eMsg As Exception
            If u1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Any failure while replacing the line is caught, leaving the list as it was.
                Try
                    TextListBox.Items.Item(TextListBox.SelectedIndex) = u1.UpdateTextBox.Text
                Catch eMsg
                End Try
            End If
            u1.Dispose()
        End If

    End Sub

    Private Sub ifSortDl()

        If TextListBox.Items.Count = 0 Or TextListBox.SelectedIndex = -1 Then
        Else
            Dim ss1 As New ifSort
            Dim ascF As Boolean
            Dim index, len As Integer
            If ss1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Defaults are index 1 (start of line) and len -1 (rest of line); they survive
                ' when the text boxes hold non-numbers, because the CInt failures are caught.
                index = 1
                len = -1
                ascF = ss1.AscRadioButton.Checked

                ' An empty start position cancels the sort without changing the list.
                If ss1.indexTextBox.Text = "" Then
                    ss1.Dispose()
                    Exit Sub
                Else
                    Try
                        index = CInt(ss1.indexTextBox.Text)
                        ' Positions are 1-based; 0 is taken as 1, the first character.
                        If index = 0 Then
                            index = index + 1
                        End If
                    Catch eMsg As Exception
                    End Try
                    Try
                        ' An empty length leaves len at -1, which MfSortTextList reads as the rest
                        ' of the line.
                        If ss1.lenTextBox.Text <> "" Then
                            len = CInt(ss1.lenTextBox.Text)
                        End If
                    Catch eMsg As Exception
                    End Try

                    MfSortTextList(index, len, ascF)
                End If
            End If
            ss1.Dispose()
        End If

    End Sub


    Private Sub SaveFileDl()

        Dim s1 As New SaveFileDialog
        s1.Title = "名前をつけて保存"
        ' Starts with the name of the last opened file, or the placeholder for a new text.
        s1.FileName = lastOpenFileName
        s1.Filter = "テキスト ファイル(*.txt)|*.txt|すべてのファイル(*.*)|*.*"
        s1.OverwritePrompt = True
        If s1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim stSaveFileName As String = s1.FileName
                s1.Dispose()
                ' Using closes the file even when a write fails.
                Using sw As New System.IO.StreamWriter(stSaveFileName, _
                                                     False, _
                                                     System.Text.Encoding.Default)
                    ' Writes with Encoding.Default, the same encoding Open reads with, so a file
                    ' that is opened and saved goes through one encoding both ways.
                    Dim element As String
                    ' Each item becomes one line followed by the writer's newline, so the saved
                    ' file ends with a line break.
                    For Each element In TextListBox.Items
                        sw.WriteLine(element)
                    Next element
                End Using
                ' Reached only if every line was written and the file closed. A failure is shown
                ' instead.
                MsgLabel.Text = "ファイル保存しました。"
            Catch eMsg As Exception
                MessageBox.Show("ファイルを保存できませんでした。" & vbCrLf & eMsg.Message, "ファイル保存")
            End Try
        End If

    End Sub

    Private Sub OpenFileDl()

        Dim o1 As New OpenFileDialog
        o1.Title = "テキストファイルの参照"
        o1.InitialDirectory = "C:\"
        o1.Filter = "テキスト ファイル(*.txt)|*.txt|すべてのファイル(*.*)|*.*"
        If o1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Open(o1.FileName)
            o1.Dispose()
        End If

    End Sub


    Private Sub Open(ByVal fileName As String)

        ' Recorded before the file is read, so even a file that fails to open becomes the save
        ' dialog's default name.
        lastOpenFileName = IO.Path.GetFileName(fileName)

        Try
            ' Reads with Encoding.Default, matching the encoding SaveFileDl writes with.
            Dim sr As New StreamReader(fileName, System.Text.Encoding.Default)
            If PluralFileCheckBox.Checked = False Then
                ' In single-file mode the list is cleared once the file is open, so a file that
                ' can't be opened leaves it as it was.
                TextListBox.Items.Clear()
            End If
            ' Peek returns -1 at end of stream, so every line, empty ones included, is added in
            ' file order; a final newline adds no extra empty item.
            While sr.Peek <> -1
                Dim stBuffer As String
                stBuffer = sr.ReadLine
                TextListBox.Items.Add(stBuffer) '読み込んだ１行をリストボックスに追加
                MsgLabel.Text = "ファイルを開きました。 ( " & lastOpenFileName & " )"
            End While
            sr.Close()
        Catch eMsg As Exception
            MessageBox.Show("ファイルを開けませんでした。" & vbCrLf & eMsg.Message, "ファイルを開く")
        End Try

    End Sub


    Private Sub TextListBox_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextListBox.DragEnter

        ' Dropped files are opened (Copy). A string dragged from a line of this list, which
        ' TextListBox_MouseDown records, is a reorder within the list (Move). Text from elsewhere
        ' is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy

        ElseIf (e.Data.GetDataPresent(GetType(System.String))) And Me.beforItemIndex <> -1 Then
            e.Effect = DragDropEffects.Move

        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub


    Private Sub TextListBox_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextListBox.DragDrop

        If e.Effect = DragDropEffects.Copy Then
            ' FileDrop data is an array of paths opened in turn, so in single-file mode only the
            ' last dropped file's lines remain.
            Dim fileArray As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
            For Each fileName As String In fileArray
                Me.Open(fileName)
            Next

        ElseIf e.Effect = DragDropEffects.Move Then
            ' Drop coordinates are screen coordinates, turned into a list index by
            ' GetIndexFromFormPoint.
            Me.afterItemIndex = Me.GetIndexFromFormPoint(e.X, e.Y)

            ' Appending leaves the source index unchanged, so the original line is removed at
            ' beforItemIndex.
            If Me.afterItemIndex = Windows.Forms.ListBox.NoMatches Then
                ' コントロール内の最下部に追加 
                Me.TextListBox.Items.Add(e.Data.GetData(GetType(System.String)))
                Me.TextListBox.Items.RemoveAt(Me.beforItemIndex)
            Else
                ' 指定した番号の位置に挿入 
                Me.TextListBox.Items.Insert(Me.afterItemIndex, e.Data.GetData(GetType(System.String)))
                If Me.afterItemIndex <= Me.beforItemIndex Then
                    Me.TextListBox.Items.RemoveAt(Me.beforItemIndex + 1)
                Else
                    Me.TextListBox.Items.RemoveAt(Me.beforItemIndex)
                End If
            End If
        End If

        ' Reset after every drop, whether of files or of a line, so a later plain string drag is
        ' refused by TextListBox_DragEnter.
        Me.beforItemIndex = -1
        Me.afterItemIndex = -1

    End Sub


    Private Sub TextListBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextListBox.MouseDown

        ' Any press clears the previous drag state, so only a right-button press on a line starts
        ' a reorder.
        Me.beforItemIndex = -1
        Me.afterItemIndex = -1

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Only the right button drags, leaving left clicks for selecting and double-click
            ' editing.
            Dim sendWk As ListBox = CType(sender, ListBox)
            ' 反転した項目が存在しない場合は、処理を行わない 
            Me.beforItemIndex = sendWk.IndexFromPoint(e.X, e.Y)
            If Me.beforItemIndex < 0 Then
                Return
            End If
            ' ドラッグ＆ドロップ処理 
            Dim text As String = CType(sendWk.Items(Me.beforItemIndex), String)
            ' Under Mono, DoDragDrop can return before TextListBox_DragDrop runs, so beforItemIndex
            ' is left holding the source line. TextListBox_DragDrop and the next press reset it.
            sendWk.DoDragDrop(text, DragDropEffects.All)
        End If

    End Sub

    ' コントロール座標を取得するメソッド 
    Private Function GetIndexFromFormPoint(ByVal X As Integer, _
      ByVal Y As Integer) As Integer

        ' IndexFromPoint returns ListBox.NoMatches (-1) when the point is not over a line, which
        ' DragDrop treats as a drop at the bottom.
        Return Me.TextListBox.IndexFromPoint( _
              Me.TextListBox.PointToClient(New System.Drawing.Point(X, Y)))

    End Function

    Private Sub AscSort()
        If TextListBox.Items.Count = 0 Then
        Else
            ' Turning Sorted on sorts the existing items in place; turning it off again stops
            ' later Add and Insert calls from being placed in sort order, so inserting at a
            ' position and dragging keep working.
            TextListBox.Sorted = True
            TextListBox.Sorted = False
            sortFlg = False
            MsgLabel.Text = "昇順にソートしました。"
        End If
    End Sub

    Private Sub DescSort()
        If TextListBox.Items.Count = 0 Then
        Else
            ' Sorted must be off before the list is refilled, or AddRange would put the lines back
            ' in ascending order.
            TextListBox.Sorted = False
            Dim tempArray() As String

            ' ArrayList.Adapter wraps the item collection so its contents can be copied into a
            ' String array, which is sorted ascending and then reversed.
            tempArray = CType(ArrayList.Adapter(TextListBox.Items).ToArray(GetType(String)), String())
            Array.Sort(tempArray)
            '降順にソート
            Array.Reverse(tempArray)

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(tempArray)

            sortFlg = True
            MsgLabel.Text = "降順にソートしました。"
        End If
    End Sub


    Private Sub ReverseTextList()
        If TextListBox.Items.Count = 0 Then
        Else
            ' As in DescSort, Sorted is switched off so the rebuilt list keeps the reversed order.
            TextListBox.Sorted = False
            Dim tempArray() As String

            tempArray = CType(ArrayList.Adapter(TextListBox.Items).ToArray(GetType(String)), String())
            Array.Reverse(tempArray)

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(tempArray)

            sortFlg = True
            MsgLabel.Text = "並びを逆転させました。"
        End If
    End Sub


    Private Sub RandomTextList()
        If TextListBox.Items.Count = 0 Then
        Else

            Dim r1 As New Random

            Dim i As Integer
            ' Each pass takes the line currently at i out and reinserts it at a random index from
            ' 0 to Count-1, drawn before the removal; with one line fewer in the list that range
            ' reaches the end, so the line can also land last. Lines already moved can be picked
            ' up again by a later pass.
            For i = 0 To TextListBox.Items.Count - 1
                Dim itemTmp As String = TextListBox.Items.Item(i)
                Dim randI As Integer = r1.Next(0, TextListBox.Items.Count)
                TextListBox.Items.RemoveAt(i)
                Try
                    TextListBox.Items.Insert(randI, itemTmp)
                Catch eMsg As Exception
                    TextListBox.Items.Add(itemTmp)
                End Try
            Next i

            MsgLabel.Text = "ランダムに並び替えました。"

        End If
    End Sub

    Private Sub CopySelectText()
        If TextListBox.Items.Count = 0 Then
        Else
            Try
                ' Passing True keeps the clipboard data after the program exits; with no line
                ' selected SelectedItem is Nothing, the call throws, and the catch leaves the
                ' status text unchanged.
                Clipboard.SetDataObject(TextListBox.SelectedItem, True)
                MsgLabel.Text = "選択項目をクリップボードにコピーしました。"
            Catch eMsg As Exception
            End Try
        End If

    End Sub


    Private Sub RemoveSelectText()
        If TextListBox.Items.Count = 0 Then
        Else
            ' After removal the same index is selected again, so the line that followed becomes
            ' selected; if the last line was removed that index is out of range and the catch
            ' selects the one before. With nothing selected iWork is -1, RemoveAt throws, the
            ' inner catch absorbs the second failure, and the list is untouched.
            Dim iWork As Integer = TextListBox.SelectedIndex
            Try
                TextListBox.Items.RemoveAt(iWork)
                TextListBox.SelectedIndex = iWork
            Catch eMsg As Exception
                Try
                    TextListBox.SelectedIndex = iWork - 1
                Catch eMsgWork As Exception
                End Try
            End Try
        End If
    End Sub


    Private Sub ClearText()
        If TextListBox.Items.Count = 0 Then
        Else
            ' Resets sortFlg so the next Sort button press sorts ascending.
            Me.sortFlg = True
            TextListBox.Items.Clear()
            MsgLabel.Text = "読み込んだテキストをクリアしました。"
        End If
    End Sub

    Private Sub RemoveRepeat()

        If TextListBox.Items.Count = 0 Then
        Else

            ' l1 collects first occurrences in their original order. Seeding it with item 0 adds
            ' no duplicate, because the loop finds item 0 already present. Example: a, b, a, c, b
            ' becomes a, b, c. Each line is compared with every kept line, so time grows with the
            ' square of the count.
            Dim l1 As New List(Of String)

            l1.Add(CType(TextListBox.Items.Item(0), String))

            For Each l2 As String In TextListBox.Items
                Dim f1 As Boolean = True
                For Each l3 As String In l1
                    If l2 = l3 Then
                        f1 = False
                        Exit For
                    End If
                Next l3

                If f1 Then
                    l1.Add(l2)
                End If

            Next l2

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = "重複項目を削除しました。"
        End If

    End Sub

    Private Sub TrimListBox()
        If TextListBox.Items.Count = 0 Then
        Else
            ' Lines are rebuilt through a list and the box refilled, so positions and count stay
            ' the same and only the text of each line changes.
            Dim l1 As New List(Of String)

            For Each l2 As String In TextListBox.Items
                l1.Add(Trim(l2))
            Next l2

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = "各行の左右の空白を取り除きました。(Trim)"
        End If
    End Sub

    Private Sub RTrimListBox()
        If TextListBox.Items.Count = 0 Then
        Else
            Dim l1 As New List(Of String)

            For Each l2 As String In TextListBox.Items
                l1.Add(RTrim(l2))
            Next l2

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = "各行の行末の空白を取り除きました。"
        End If
    End Sub

    Private Sub LTrimListBox()
        If TextListBox.Items.Count = 0 Then
        Else
            Dim l1 As New List(Of String)

            For Each l2 As String In TextListBox.Items
                l1.Add(LTrim(l2))
            Next l2

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = "各行の行頭の空白を取り除きました。"
        End If
    End Sub


    Private Sub RemoveNullString()

        If TextListBox.Items.Count = 0 Then
        Else
            Dim l1 As New List(Of String)

            For Each l2 As String In TextListBox.Items
                ' Only zero-length lines are dropped; a line of spaces stays unless it is trimmed
                ' first.
                If l2.Length <> 0 Then
                    l1.Add(l2)
                End If
            Next l2

            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = "空行を取り除きました。"
        End If

    End Sub

    Private Sub SearchText(ByVal searchTarget As String)
        '検索

        If searchTarget.Length = 0 Then
        Else
            Dim RecNum As Integer
            RecNum = 0
            ' Searching starts after the selected line, so repeating the search steps on to the
            ' next match; with no selection it starts at the top.
            If Me.TextListBox.SelectedItems.Count > 0 Then
                RecNum = TextListBox.SelectedIndex + 1
            End If

            Dim loopCnt As Integer
            For loopCnt = RecNum To TextListBox.Items.Count - 1
                ' Both sides are lowered before InStr, so the match ignores case even though
                ' CompareMethod.Binary is given; InStr returns 0 when the text is absent.
                If InStr(TextListBox.Items.Item(loopCnt).ToString.ToLower, searchTarget.ToLower, CompareMethod.Binary) <> 0 Then
                    Me.TextListBox.SelectedIndex = loopCnt
                    MsgLabel.Text = "検索対象が見つかりました。"
                    Exit Sub
                End If
            Next loopCnt

            '検索対象が見つからなかった場合に最初に戻す
            Me.TextListBox.SelectedIndex = 0
            MessageBox.Show("検索対象は見つかりませんでした。", "検索結果")
            MsgLabel.Text = "検索対象は見つかりませんでした。"
        End If

    End Sub

    Private Sub RemoveSearchText(ByVal removeTarget As String, ByVal removeFlg As Boolean)
        '削除

        If removeTarget.Length = 0 Then
        Else
            ' delCount counts the lines left out of the rebuilt list and is shown in the status
            ' text.
            Dim delCount As Integer = 0
            Dim l1 As New List(Of String)

            For Each l2 As String In TextListBox.Items
                ' With removeFlg True a line is kept only if it lacks the text; with False, only
                ' if it contains it. Matching is case-sensitive. Example: target "ab" and lines
                ' "xab", "AB", "c": True keeps "AB" and "c", False keeps "xab".
                If removeFlg And InStr(l2, removeTarget, CompareMethod.Binary) = 0 Then
                    l1.Add(l2)
                ElseIf Not (removeFlg) And Not (InStr(l2, removeTarget, CompareMethod.Binary) = 0) Then
                    l1.Add(l2)
                Else
                    delCount += 1
                End If
            Next l2
            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = delCount & "行を削除しました。"
        End If
    End Sub

    Private Sub ReplaceText(ByVal searchTarget As String, ByVal replaceTarget As String)
        '置換
        If searchTarget.Length = 0 Then
        Else
            Dim l1 As New List(Of String)

            For Each l2 As String In TextListBox.Items
                ' Replace returns Nothing for a zero-length input, so empty lines are copied as
                ' they are to stay empty strings; other lines have every occurrence of
                ' searchTarget replaced.
                If l2.Length = 0 Then
                    l1.Add(l2)
                Else
                    l1.Add(Replace(l2, searchTarget, replaceTarget))
                End If
            Next l2
            TextListBox.Items.Clear()
            TextListBox.Items.AddRange(l1.ToArray())
            MsgLabel.Text = "文字列を置換しました。"
        End If
    End Sub


    Private Sub AddText(ByVal addText As String, ByVal addNum As String)
        If addNum <> "" Then

            Try
                ' addNum is 1-based: "1" inserts at the top and "n+1" after the last of n lines. A
                ' non-number, 0, a negative value or one beyond n+1 throws, and the catch appends
                ' the text at the end instead. The new line is selected either way.
                TextListBox.Items.Insert(Integer.Parse(addNum) - 1, addText)
                TextListBox.SelectedIndex = addNum - 1
            Catch eMsg As Exception
                TextListBox.Items.Add(addText)
                TextListBox.SelectedIndex = TextListBox.Items.Count - 1
            End Try

        Else
            TextListBox.Items.Add(addText)
            TextListBox.SelectedIndex = TextListBox.Items.Count - 1
        End If

        MsgLabel.Text = "文字列を追加しました。"
    End Sub


    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sorts ascending on the second character of each line: start position 2, length 1.
        Me.MfSortTextList(2, 1, True)
    End Sub


    Private Sub MfSortTextList(ByVal index As Integer, ByVal len As Integer, ByVal asc As Boolean)
        If TextListBox.Items.Count = 0 Then
        Else

            ' tmpList holds the whole lines in display order; tmpListSub holds their sort keys,
            ' one per line at the same index.
            Dim tmpList As String() = CType(ArrayList.Adapter(TextListBox.Items).ToArray(GetType(String)), String())
            Dim tmpListSub As String() = CType(ArrayList.Adapter(TextListBox.Items).ToArray(GetType(String)), String())
            index = index - 1

            Dim i As Integer
            For i = 0 To tmpListSub.Length - 1

                ' index is now 0-based. The key is len characters from index, or the rest of the
                ' line if it is shorter, or "" if the line ends before index. Example: index 2 and
                ' len 3 give "bcd" for "abcdef" and "bc" for "abc". len -1 (left empty) takes the rest.
                If len <> -1 And tmpListSub(i).Length - 1 >= index + len Then
                    tmpListSub(i) = tmpListSub(i).Substring(index, len)
                ElseIf tmpListSub(i).Length - 1 >= index Then
                    tmpListSub(i) = tmpListSub(i).Substring(index)
                Else
                    tmpListSub(i) = ""
                End If

            Next i

            ' Exchange sort: for each position i every later key is compared with the key at i and
            ' swapped in when smaller (ascending) or larger (descending), so position i ends with
            ' the extreme key of the rest. Lines and keys are swapped together to stay aligned.
            ' Example, ascending on keys c, a, b: i=0 swaps c with a, giving a, c, b; i=1 swaps c
            ' with b, giving a, b, c.
            For i = 0 To tmpList.Length - 1
                For j As Integer = i To tmpList.Length - 1

                    If asc And tmpListSub(i) > tmpListSub(j) Then
                        Dim swapStr As String = tmpList(i)
                        tmpList(i) = tmpList(j)
                        tmpList(j) = swapStr
                        swapStr = tmpListSub(i)
                        tmpListSub(i) = tmpListSub(j)
                        tmpListSub(j) = swapStr
                    End If
                    If Not (asc) And tmpListSub(i) < tmpListSub(j) Then
                        Dim swapStr As String = tmpList(i)
                        tmpList(i) = tmpList(j)
                        tmpList(j) = swapStr
                        swapStr = tmpListSub(i)
                        tmpListSub(i) = tmpListSub(j)
                        tmpListSub(j) = swapStr
                    End If

                Next j
            Next i

            TextListBox.Items.Clear()
            ' The list is refilled from tmpList in the new order; the keys are then discarded.
            TextListBox.Items.AddRange(tmpList)
            MsgLabel.Text = "指定文字列でソートしました。"
        End If
    End Sub


End Class
