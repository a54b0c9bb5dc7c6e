<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class search
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SearchTextBox = New System.Windows.Forms.TextBox
        Me.SearchCancelButton = New System.Windows.Forms.Button
        Me.SearchButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(21, 15)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(180, 19)
        Me.SearchTextBox.TabIndex = 0
        '
        'SearchCancelButton
        '
        Me.SearchCancelButton.Location = New System.Drawing.Point(123, 45)
        Me.SearchCancelButton.Name = "SearchCancelButton"
        Me.SearchCancelButton.Size = New System.Drawing.Size(75, 23)
        Me.SearchCancelButton.TabIndex = 2
        Me.SearchCancelButton.Text = "閉じる"
        Me.SearchCancelButton.UseVisualStyleBackColor = True
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(21, 45)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(75, 23)
        Me.SearchButton.TabIndex = 1
        Me.SearchButton.Text = "検索"
        Me.SearchButton.UseVisualStyleBackColor = True
        '
        'search
        '
        Me.AcceptButton = Me.SearchButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 83)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.SearchCancelButton)
        Me.Controls.Add(Me.SearchTextBox)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(240, 120)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(240, 120)
        Me.Name = "search"
        Me.Text = "文字列の検索"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchCancelButton As System.Windows.Forms.Button
    Friend WithEvents SearchButton As System.Windows.Forms.Button
End Class
