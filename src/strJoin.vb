''' <summary>
''' Loading gives the join button the OK dialog result and offsets the form 150 right and 120 down
''' from TextSorter; Escape, seen by the form through KeyPreview, closes it as Cancel does,
''' whichever control holds focus.
''' </summary>
Public Class strJoin

    Private Sub strJoin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.JoinButton.DialogResult = Windows.Forms.DialogResult.OK
        Me.KeyPreview = True
        Me.JoinTextBox.Focus()
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
End Class
