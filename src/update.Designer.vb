<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class update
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.UpdateTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(59, 45)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(75, 23)
        Me.UpdateButton.TabIndex = 4
        Me.UpdateButton.Text = "変更"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(161, 45)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "閉じる"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'UpdateTextBox
        '
        Me.UpdateTextBox.Location = New System.Drawing.Point(22, 15)
        Me.UpdateTextBox.Name = "UpdateTextBox"
        Me.UpdateTextBox.Size = New System.Drawing.Size(260, 19)
        Me.UpdateTextBox.TabIndex = 3
        '
        'update
        '
        Me.AcceptButton = Me.UpdateButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 83)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.UpdateTextBox)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(320, 120)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(320, 120)
        Me.Name = "update"
        Me.Text = "選択項目の編集"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents UpdateTextBox As System.Windows.Forms.TextBox
End Class
