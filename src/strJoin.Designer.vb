<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class strJoin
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.JoinButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.JoinTextBox = New System.Windows.Forms.TextBox
        Me.UshiroRadioButton = New System.Windows.Forms.RadioButton
        Me.MaeRadioButton = New System.Windows.Forms.RadioButton
        Me.ZengoRadioButton = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "追加文字列"
        '
        'JoinButton
        '
        Me.JoinButton.Location = New System.Drawing.Point(44, 78)
        Me.JoinButton.Name = "JoinButton"
        Me.JoinButton.Size = New System.Drawing.Size(75, 23)
        Me.JoinButton.TabIndex = 8
        Me.JoinButton.Text = "追加"
        Me.JoinButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(146, 78)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 9
        Me.CancelButton.Text = "閉じる"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'JoinTextBox
        '
        Me.JoinTextBox.Location = New System.Drawing.Point(83, 17)
        Me.JoinTextBox.Name = "JoinTextBox"
        Me.JoinTextBox.Size = New System.Drawing.Size(169, 19)
        Me.JoinTextBox.TabIndex = 7
        '
        'UshiroRadioButton
        '
        Me.UshiroRadioButton.AutoSize = True
        Me.UshiroRadioButton.Location = New System.Drawing.Point(177, 50)
        Me.UshiroRadioButton.Name = "UshiroRadioButton"
        Me.UshiroRadioButton.Size = New System.Drawing.Size(44, 16)
        Me.UshiroRadioButton.TabIndex = 18
        Me.UshiroRadioButton.Text = "後ろ"
        Me.UshiroRadioButton.UseVisualStyleBackColor = True
        '
        'MaeRadioButton
        '
        Me.MaeRadioButton.AutoSize = True
        Me.MaeRadioButton.Location = New System.Drawing.Point(116, 50)
        Me.MaeRadioButton.Name = "MaeRadioButton"
        Me.MaeRadioButton.Size = New System.Drawing.Size(35, 16)
        Me.MaeRadioButton.TabIndex = 17
        Me.MaeRadioButton.Text = "前"
        Me.MaeRadioButton.UseVisualStyleBackColor = True
        '
        'ZengoRadioButton
        '
        Me.ZengoRadioButton.AutoSize = True
        Me.ZengoRadioButton.Checked = True
        Me.ZengoRadioButton.Location = New System.Drawing.Point(44, 50)
        Me.ZengoRadioButton.Name = "ZengoRadioButton"
        Me.ZengoRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.ZengoRadioButton.TabIndex = 19
        Me.ZengoRadioButton.TabStop = True
        Me.ZengoRadioButton.Text = "前後"
        Me.ZengoRadioButton.UseVisualStyleBackColor = True
        '
        'strJoin
        '
        Me.AcceptButton = Me.JoinButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(264, 113)
        Me.Controls.Add(Me.ZengoRadioButton)
        Me.Controls.Add(Me.UshiroRadioButton)
        Me.Controls.Add(Me.MaeRadioButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JoinButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.JoinTextBox)
        Me.MaximumSize = New System.Drawing.Size(280, 150)
        Me.MinimumSize = New System.Drawing.Size(280, 150)
        Me.Name = "strJoin"
        Me.Text = "文字列を前後に追加する"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents JoinButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents JoinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UshiroRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MaeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ZengoRadioButton As System.Windows.Forms.RadioButton
End Class
