''' <summary>
''' On load the replace button gets the OK dialog result, the search box is prefilled from
''' TextSorter.searchTargetStr, and the form sits 150 right, 120 below TextSorter; KeyPreview routes
''' Escape to the form's KeyDown handler, which closes it, as Cancel does.
''' </summary>
Public Class replaceAll

    Private Sub replace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReplaceButton.DialogResult = Windows.Forms.DialogResult.OK
        Me.KeyPreview = True
        Me.SearchTextBox.Focus()
        Me.SearchTextBox.Text = TextSorter.searchTargetStr
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)
    End Sub

    Private Sub SearchCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCancelButton.Click
        Me.Close()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

End Class
