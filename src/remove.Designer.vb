<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class remove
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
        Me.RemoveButton = New System.Windows.Forms.Button
        Me.RemoveCancelButton = New System.Windows.Forms.Button
        Me.RemoveTextBox = New System.Windows.Forms.TextBox
        Me.HaveStrRadioButton = New System.Windows.Forms.RadioButton
        Me.NonHaveStrRadioButton = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'RemoveButton
        '
        Me.RemoveButton.Location = New System.Drawing.Point(22, 84)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(75, 23)
        Me.RemoveButton.TabIndex = 4
        Me.RemoveButton.Text = "削除"
        Me.RemoveButton.UseVisualStyleBackColor = True
        '
        'RemoveCancelButton
        '
        Me.RemoveCancelButton.Location = New System.Drawing.Point(124, 84)
        Me.RemoveCancelButton.Name = "RemoveCancelButton"
        Me.RemoveCancelButton.Size = New System.Drawing.Size(75, 23)
        Me.RemoveCancelButton.TabIndex = 5
        Me.RemoveCancelButton.Text = "閉じる"
        Me.RemoveCancelButton.UseVisualStyleBackColor = True
        '
        'RemoveTextBox
        '
        Me.RemoveTextBox.Location = New System.Drawing.Point(22, 15)
        Me.RemoveTextBox.Name = "RemoveTextBox"
        Me.RemoveTextBox.Size = New System.Drawing.Size(180, 19)
        Me.RemoveTextBox.TabIndex = 3
        '
        'HaveStrRadioButton
        '
        Me.HaveStrRadioButton.AutoSize = True
        Me.HaveStrRadioButton.Location = New System.Drawing.Point(22, 40)
        Me.HaveStrRadioButton.Name = "HaveStrRadioButton"
        Me.HaveStrRadioButton.Size = New System.Drawing.Size(155, 16)
        Me.HaveStrRadioButton.TabIndex = 6
        Me.HaveStrRadioButton.TabStop = True
        Me.HaveStrRadioButton.Text = "文字列の含まれる行を削除"
        Me.HaveStrRadioButton.UseVisualStyleBackColor = True
        '
        'NonHaveStrRadioButton
        '
        Me.NonHaveStrRadioButton.AutoSize = True
        Me.NonHaveStrRadioButton.Location = New System.Drawing.Point(22, 62)
        Me.NonHaveStrRadioButton.Name = "NonHaveStrRadioButton"
        Me.NonHaveStrRadioButton.Size = New System.Drawing.Size(155, 16)
        Me.NonHaveStrRadioButton.TabIndex = 7
        Me.NonHaveStrRadioButton.TabStop = True
        Me.NonHaveStrRadioButton.Text = "文字列の含まない行を削除"
        Me.NonHaveStrRadioButton.UseVisualStyleBackColor = True
        '
        'remove
        '
        Me.AcceptButton = Me.RemoveButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 123)
        Me.Controls.Add(Me.NonHaveStrRadioButton)
        Me.Controls.Add(Me.HaveStrRadioButton)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.RemoveCancelButton)
        Me.Controls.Add(Me.RemoveTextBox)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(240, 160)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(240, 160)
        Me.Name = "remove"
        Me.Text = "条件を指定して行を削除"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents RemoveCancelButton As System.Windows.Forms.Button
    Friend WithEvents RemoveTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HaveStrRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents NonHaveStrRadioButton As System.Windows.Forms.RadioButton
End Class
