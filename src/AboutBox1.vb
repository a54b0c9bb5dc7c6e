''' <summary>
''' Fills the about box on load with the application's title and version, read through
''' My.Application.Info.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title & " のバージョン情報"
        Me.LabelProductName.Text = My.Application.Info.Title
        Me.LabelVersion.Text = "バージョン " & My.Application.Info.Version.ToString
    End Sub

End Class
