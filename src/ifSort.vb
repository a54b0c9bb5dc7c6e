''' <summary>
''' A modal dialog with two text boxes, indexTextBox and lenTextBox, that accept only digits and
''' Backspace. The OK button, ifSortButton, closes the dialog and returns OK to the caller. The
''' Cancel button or the Escape key closes it without that result. On load the dialog is placed at a
''' fixed offset from the TextSorter form.
''' </summary>
Public Class ifSort

    Private Sub ifSort_Load( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        ifSortButton.DialogResult = Windows.Forms.DialogResult.OK
        ' KeyPreview lets the form's KeyDown handler see Escape even while a text box has focus.
        Me.KeyPreview = True
        indexTextBox.Focus()

        ' Formを移動するコード
        Me.StartPosition = FormStartPosition.Manual
        ' Example: if TextSorter sits at (100, 50), the dialog opens at (250, 170).
        Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)

    End Sub

    Private Sub CancelButton_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CancelButton.Click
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

    ''数字のみを入力抑止
    Private Sub indexTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles indexTextBox.KeyPress
        ' Key characters 0 to 9 and Backspace pass; anything else, such as "a" or "-", is marked
        ' handled and dropped.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And (e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub
    Private Sub lenTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lenTextBox.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And (e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub


End Class
