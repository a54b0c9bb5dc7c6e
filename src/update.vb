''' <summary>
''' Dialog that loads the selected TextSorter list item for editing, returns OK through
''' UpdateButton, and closes on Escape, on CancelButton, or when no item can be read.
''' </summary>
Public Class update

    Private Sub update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateButton.DialogResult = Windows.Forms.DialogResult.OK
        ' KeyPreview lets the form's KeyDown handler see Escape even while the text box has focus.
        Me.KeyPreview = True
        Me.UpdateTextBox.Focus()

        Try
            ' With nothing selected, SelectedIndex is -1, so the item lookup throws and the Catch
            ' closes the dialog.
            UpdateTextBox.Text = TextSorter.TextListBox.Items.Item(TextSorter.TextListBox.SelectedIndex)
        Catch ex As System.Exception
            Me.Close()
        End Try

        StartPosition = FormStartPosition.Manual
        ' Places the dialog 150 pixels right of and 120 below TextSorter's top-left corner.
        Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

End Class
