<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add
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
        Me.AddButton = New System.Windows.Forms.Button
        Me.AddCancelButton = New System.Windows.Forms.Button
        Me.AddTextBox = New System.Windows.Forms.TextBox
        Me.AddNumTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(44, 78)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(75, 23)
        Me.AddButton.TabIndex = 4
        Me.AddButton.Text = "追加"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'AddCancelButton
        '
        Me.AddCancelButton.Location = New System.Drawing.Point(146, 78)
        Me.AddCancelButton.Name = "AddCancelButton"
        Me.AddCancelButton.Size = New System.Drawing.Size(75, 23)
        Me.AddCancelButton.TabIndex = 5
        Me.AddCancelButton.Text = "閉じる"
        Me.AddCancelButton.UseVisualStyleBackColor = True
        '
        'AddTextBox
        '
        Me.AddTextBox.Location = New System.Drawing.Point(72, 12)
        Me.AddTextBox.Name = "AddTextBox"
        Me.AddTextBox.Size = New System.Drawing.Size(180, 19)
        Me.AddTextBox.TabIndex = 1
        '
        'AddNumTextBox
        '
        Me.AddNumTextBox.Location = New System.Drawing.Point(72, 37)
        Me.AddNumTextBox.Name = "AddNumTextBox"
        Me.AddNumTextBox.Size = New System.Drawing.Size(40, 19)
        Me.AddNumTextBox.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "追加文字列"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "追加位置"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(118, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "行目 (省略時は末尾)"
        '
        'Add
        '
        Me.AcceptButton = Me.AddButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 113)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AddNumTextBox)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.AddCancelButton)
        Me.Controls.Add(Me.AddTextBox)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(280, 150)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(280, 150)
        Me.Name = "Add"
        Me.Text = "文字列を追加"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents AddCancelButton As System.Windows.Forms.Button
    Friend WithEvents AddTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddNumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
