''' <summary>
''' Prepares a dialog whose Add button closes it with result OK, placed relative to the main window;
''' Cancel or Escape closes it without that result.
''' </summary>
Public Class Add

    Private Sub AddDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clicking add closes the dialog with result OK.
        Me.AddButton.DialogResult = Windows.Forms.DialogResult.OK
        ' Lets the form's KeyDown handler see Escape even while the text box has focus.
        Me.KeyPreview = True
        Me.AddTextBox.Focus()
        Me.StartPosition = FormStartPosition.Manual
        ' Places it 150 pixels right of and 120 below the main window's top-left corner.
        Me.Location = New Point(TextSorter.Location.X + 150, TextSorter.Location.Y + 120)
    End Sub

    Private Sub AddCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCancelButton.Click
        Me.Close()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

End Class
