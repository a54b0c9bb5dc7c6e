''' <summary>
''' A modal removal dialog. It opens with TextSorter.searchTargetStr already in RemoveTextBox and
''' with HaveStrRadioButton checked. RemoveButton closes it with an OK result, while the Cancel
''' button or Escape closes it without one. Like the ifSort dialog, it opens offset from TextSorter.
''' </summary>
Public Class remove

    Private Sub remove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Giving the button a DialogResult makes a click close the modal form and report OK.
        RemoveButton.DialogResult = Windows.Forms.DialogResult.OK
        Me.KeyPreview = True
        RemoveTextBox.Focus()

        ' 現在選択されている検索対象文字列を読み込み
        RemoveTextBox.Text = TextSorter.searchTargetStr
        ' The default choice is set every time Load runs.
        HaveStrRadioButton.Checked = True

        ' Formを移動するコード
        Me.StartPosition = FormStartPosition.Manual
        Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)
    End Sub

    Private Sub CancelButton_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RemoveCancelButton.Click
        Close()
    End Sub

    Private Sub Form1_KeyDown( _
       ByVal sender As System.Object, _
       ByVal e As System.Windows.Forms.KeyEventArgs) _
       Handles Me.KeyDown
        'ESCキーならウィンドウを閉じる
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

End Class
