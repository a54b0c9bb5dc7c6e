''' <summary>
''' Loading gives the search button the OK dialog result, fills the box with
''' TextSorter.searchTargetStr and places the form 150 right and 120 below TextSorter's corner; with
''' KeyPreview on, Escape reaches the form-level KeyDown handler and closes it, like Cancel.
''' </summary>
Public Class search

    Private Sub search_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SearchButton.DialogResult = Windows.Forms.DialogResult.OK
        Me.KeyPreview = True
        Me.SearchTextBox.Focus()
        Me.SearchTextBox.Text = TextSorter.searchTargetStr
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCancelButton.Click
        Me.Close()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

End Class
