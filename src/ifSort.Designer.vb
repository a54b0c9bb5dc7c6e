<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ifSort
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
        Me.ifSortButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.indexTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lenTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.AscRadioButton = New System.Windows.Forms.RadioButton
        Me.DescRadioButton = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ifSortButton
        '
        Me.ifSortButton.Location = New System.Drawing.Point(44, 128)
        Me.ifSortButton.Name = "ifSortButton"
        Me.ifSortButton.Size = New System.Drawing.Size(75, 23)
        Me.ifSortButton.TabIndex = 6
        Me.ifSortButton.Text = "ソート"
        Me.ifSortButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(146, 128)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = "閉じる"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'indexTextBox
        '
        Me.indexTextBox.Location = New System.Drawing.Point(79, 5)
        Me.indexTextBox.Name = "indexTextBox"
        Me.indexTextBox.Size = New System.Drawing.Size(40, 19)
        Me.indexTextBox.TabIndex = 8
        Me.indexTextBox.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "開始位置"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "文字列長"
        '
        'lenTextBox
        '
        Me.lenTextBox.Location = New System.Drawing.Point(79, 30)
        Me.lenTextBox.Name = "lenTextBox"
        Me.lenTextBox.Size = New System.Drawing.Size(40, 19)
        Me.lenTextBox.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(125, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "文字目から"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(125, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "文字分を基準にソートする"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "※半角文字・全角文字を区別しません"
        '
        'AscRadioButton
        '
        Me.AscRadioButton.AutoSize = True
        Me.AscRadioButton.Checked = True
        Me.AscRadioButton.Location = New System.Drawing.Point(72, 99)
        Me.AscRadioButton.Name = "AscRadioButton"
        Me.AscRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.AscRadioButton.TabIndex = 15
        Me.AscRadioButton.TabStop = True
        Me.AscRadioButton.Text = "昇順"
        Me.AscRadioButton.UseVisualStyleBackColor = True
        '
        'DescRadioButton
        '
        Me.DescRadioButton.AutoSize = True
        Me.DescRadioButton.Location = New System.Drawing.Point(137, 99)
        Me.DescRadioButton.Name = "DescRadioButton"
        Me.DescRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.DescRadioButton.TabIndex = 16
        Me.DescRadioButton.Text = "降順"
        Me.DescRadioButton.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "※文字列長を省略可"
        '
        'ifSort
        '
        Me.AcceptButton = Me.ifSortButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 163)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DescRadioButton)
        Me.Controls.Add(Me.AscRadioButton)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lenTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.indexTextBox)
        Me.Controls.Add(Me.ifSortButton)
        Me.Controls.Add(Me.CancelButton)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(280, 200)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(280, 200)
        Me.Name = "ifSort"
        Me.Text = "条件を指定してソート"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ifSortButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents indexTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lenTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AscRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DescRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
