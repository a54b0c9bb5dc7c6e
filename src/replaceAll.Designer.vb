<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class replaceAll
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
        Me.ReplaceButton = New System.Windows.Forms.Button
        Me.SearchCancelButton = New System.Windows.Forms.Button
        Me.SearchTextBox = New System.Windows.Forms.TextBox
        Me.ReplaceTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ReplaceButton
        '
        Me.ReplaceButton.Location = New System.Drawing.Point(44, 67)
        Me.ReplaceButton.Name = "ReplaceButton"
        Me.ReplaceButton.Size = New System.Drawing.Size(75, 23)
        Me.ReplaceButton.TabIndex = 4
        Me.ReplaceButton.Text = "置換"
        Me.ReplaceButton.UseVisualStyleBackColor = True
        '
        'SearchCancelButton
        '
        Me.SearchCancelButton.Location = New System.Drawing.Point(146, 67)
        Me.SearchCancelButton.Name = "SearchCancelButton"
        Me.SearchCancelButton.Size = New System.Drawing.Size(75, 23)
        Me.SearchCancelButton.TabIndex = 5
        Me.SearchCancelButton.Text = "閉じる"
        Me.SearchCancelButton.UseVisualStyleBackColor = True
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(72, 12)
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchTextBox.Size = New System.Drawing.Size(180, 19)
        Me.SearchTextBox.TabIndex = 1
        '
        'ReplaceTextBox
        '
        Me.ReplaceTextBox.Location = New System.Drawing.Point(72, 37)
        Me.ReplaceTextBox.Name = "ReplaceTextBox"
        Me.ReplaceTextBox.Size = New System.Drawing.Size(180, 19)
        Me.ReplaceTextBox.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "検索対象"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "置換対象"
        '
        'replaceAll
        '
        Me.AcceptButton = Me.ReplaceButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 113)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ReplaceTextBox)
        Me.Controls.Add(Me.ReplaceButton)
        Me.Controls.Add(Me.SearchCancelButton)
        Me.Controls.Add(Me.SearchTextBox)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(280, 150)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(280, 150)
        Me.Name = "replaceAll"
        Me.Text = "置換"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReplaceButton As System.Windows.Forms.Button
    Friend WithEvents SearchCancelButton As System.Windows.Forms.Button
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReplaceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
