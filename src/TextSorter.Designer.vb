<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextSorter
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
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextListBox = New System.Windows.Forms.ListBox()
        Me.SortButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.RepeatDelButton = New System.Windows.Forms.Button()
        Me.PluralFileCheckBox = New System.Windows.Forms.CheckBox()
        Me.MsgLabel = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PluralFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchRemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AscSortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescSortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IfSortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TyushutsuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepeatDelRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrimmingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RTrimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LTrimToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NullStrRemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrJoinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NullStrDelButton = New System.Windows.Forms.Button()
        Me.TrimButton = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextListBox
        '
        Me.TextListBox.AllowDrop = True
        Me.TextListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextListBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextListBox.FormattingEnabled = True
        Me.TextListBox.ItemHeight = 12
        Me.TextListBox.Location = New System.Drawing.Point(0, 26)
        Me.TextListBox.Name = "TextListBox"
        Me.TextListBox.ScrollAlwaysVisible = True
        Me.TextListBox.Size = New System.Drawing.Size(544, 244)
        Me.TextListBox.TabIndex = 0
        Me.TextListBox.TabStop = False
        '
        'SortButton
        '
        Me.SortButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SortButton.Location = New System.Drawing.Point(7, 276)
        Me.SortButton.Name = "SortButton"
        Me.SortButton.Size = New System.Drawing.Size(100, 23)
        Me.SortButton.TabIndex = 2
        Me.SortButton.Text = "ソート(&M)"
        Me.SortButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Location = New System.Drawing.Point(113, 276)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(100, 23)
        Me.ClearButton.TabIndex = 3
        Me.ClearButton.Text = "クリア（&D）"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'RepeatDelButton
        '
        Me.RepeatDelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RepeatDelButton.Location = New System.Drawing.Point(219, 276)
        Me.RepeatDelButton.Name = "RepeatDelButton"
        Me.RepeatDelButton.Size = New System.Drawing.Size(100, 23)
        Me.RepeatDelButton.TabIndex = 4
        Me.RepeatDelButton.Text = "重複削除（&R）"
        Me.RepeatDelButton.UseVisualStyleBackColor = True
        '
        'PluralFileCheckBox
        '
        Me.PluralFileCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PluralFileCheckBox.AutoSize = True
        Me.PluralFileCheckBox.Location = New System.Drawing.Point(7, 305)
        Me.PluralFileCheckBox.Name = "PluralFileCheckBox"
        Me.PluralFileCheckBox.Size = New System.Drawing.Size(161, 16)
        Me.PluralFileCheckBox.TabIndex = 1
        Me.PluralFileCheckBox.Text = "複数のファイルを読み込む(&P)"
        Me.PluralFileCheckBox.UseVisualStyleBackColor = True
        '
        'MsgLabel
        '
        Me.MsgLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MsgLabel.AutoSize = True
        Me.MsgLabel.Location = New System.Drawing.Point(302, 306)
        Me.MsgLabel.Name = "MsgLabel"
        Me.MsgLabel.Size = New System.Drawing.Size(53, 12)
        Me.MsgLabel.TabIndex = 8
        Me.MsgLabel.Text = "MsgLabel"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EToolStripMenuItem, Me.SortsToolStripMenuItem, Me.TyushutsuToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(544, 26)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.PluralFileToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.FileToolStripMenuItem.Text = "ファイル(&F)"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.OpenToolStripMenuItem.Text = "開く(&O)"
        '
        'PluralFileToolStripMenuItem
        '
        Me.PluralFileToolStripMenuItem.Checked = True
        Me.PluralFileToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PluralFileToolStripMenuItem.Name = "PluralFileToolStripMenuItem"
        Me.PluralFileToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.PluralFileToolStripMenuItem.Text = "複数のファイルの読み込み許可(&P)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(258, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.SaveToolStripMenuItem.Text = "名前をつけて保存(&S)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(258, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.CloseToolStripMenuItem.Text = "終了(&X)"
        '
        'EToolStripMenuItem
        '
        Me.EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.DelToolStripMenuItem, Me.ToolStripSeparator4, Me.UpdateToolStripMenuItem, Me.AddToolStripMenuItem, Me.ToolStripSeparator3, Me.SearchSToolStripMenuItem, Me.ReplaceToolStripMenuItem, Me.SearchRemoveToolStripMenuItem, Me.ToolStripSeparator6, Me.ClearToolStripMenuItem})
        Me.EToolStripMenuItem.Name = "EToolStripMenuItem"
        Me.EToolStripMenuItem.Size = New System.Drawing.Size(61, 22)
        Me.EToolStripMenuItem.Text = "編集(&E)"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.CopyToolStripMenuItem.Text = "選択項目をコピー(&C)"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.CutToolStripMenuItem.Text = "選択項目を切り取り(&T)"
        '
        'DelToolStripMenuItem
        '
        Me.DelToolStripMenuItem.Name = "DelToolStripMenuItem"
        Me.DelToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DelToolStripMenuItem.Text = "選択項目を削除"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(205, 6)
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UpdateToolStripMenuItem.Text = "選択項目の編集"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.AddToolStripMenuItem.Text = "文字列を追加"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(205, 6)
        '
        'SearchSToolStripMenuItem
        '
        Me.SearchSToolStripMenuItem.Name = "SearchSToolStripMenuItem"
        Me.SearchSToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SearchSToolStripMenuItem.Text = "検索(&S)"
        '
        'ReplaceToolStripMenuItem
        '
        Me.ReplaceToolStripMenuItem.Name = "ReplaceToolStripMenuItem"
        Me.ReplaceToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ReplaceToolStripMenuItem.Text = "置換(&E)"
        '
        'SearchRemoveToolStripMenuItem
        '
        Me.SearchRemoveToolStripMenuItem.Name = "SearchRemoveToolStripMenuItem"
        Me.SearchRemoveToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SearchRemoveToolStripMenuItem.Text = "条件を指定して行を削除"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(205, 6)
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ClearToolStripMenuItem.Text = "すべて削除(&D)"
        '
        'SortsToolStripMenuItem
        '
        Me.SortsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AscSortToolStripMenuItem, Me.DescSortToolStripMenuItem, Me.ToolStripSeparator7, Me.ReverseToolStripMenuItem, Me.RandomToolStripMenuItem, Me.IfSortToolStripMenuItem})
        Me.SortsToolStripMenuItem.Name = "SortsToolStripMenuItem"
        Me.SortsToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.SortsToolStripMenuItem.Text = "並び替え(&N)"
        '
        'AscSortToolStripMenuItem
        '
        Me.AscSortToolStripMenuItem.Name = "AscSortToolStripMenuItem"
        Me.AscSortToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AscSortToolStripMenuItem.Text = "昇順にソート"
        '
        'DescSortToolStripMenuItem
        '
        Me.DescSortToolStripMenuItem.Name = "DescSortToolStripMenuItem"
        Me.DescSortToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DescSortToolStripMenuItem.Text = "降順にソート"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(181, 6)
        '
        'ReverseToolStripMenuItem
        '
        Me.ReverseToolStripMenuItem.Name = "ReverseToolStripMenuItem"
        Me.ReverseToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ReverseToolStripMenuItem.Text = "並び順を逆転"
        '
        'RandomToolStripMenuItem
        '
        Me.RandomToolStripMenuItem.Name = "RandomToolStripMenuItem"
        Me.RandomToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.RandomToolStripMenuItem.Text = "ランダムに並び替え"
        '
        'IfSortToolStripMenuItem
        '
        Me.IfSortToolStripMenuItem.Name = "IfSortToolStripMenuItem"
        Me.IfSortToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.IfSortToolStripMenuItem.Text = "条件を指定してソート"
        '
        'TyushutsuToolStripMenuItem
        '
        Me.TyushutsuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RepeatDelRToolStripMenuItem, Me.TrimmingToolStripMenuItem, Me.NullStrRemToolStripMenuItem, Me.StrJoinToolStripMenuItem})
        Me.TyushutsuToolStripMenuItem.Name = "TyushutsuToolStripMenuItem"
        Me.TyushutsuToolStripMenuItem.Size = New System.Drawing.Size(74, 22)
        Me.TyushutsuToolStripMenuItem.Text = "ツール(&T)"
        '
        'RepeatDelRToolStripMenuItem
        '
        Me.RepeatDelRToolStripMenuItem.Name = "RepeatDelRToolStripMenuItem"
        Me.RepeatDelRToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.RepeatDelRToolStripMenuItem.Text = "重複項目の削除(&R)"
        '
        'TrimmingToolStripMenuItem
        '
        Me.TrimmingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrimToolStripMenuItem, Me.RTrimToolStripMenuItem, Me.LTrimToolStripMenuItem})
        Me.TrimmingToolStripMenuItem.Name = "TrimmingToolStripMenuItem"
        Me.TrimmingToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.TrimmingToolStripMenuItem.Text = "行の空白の削除"
        '
        'TrimToolStripMenuItem
        '
        Me.TrimToolStripMenuItem.Name = "TrimToolStripMenuItem"
        Me.TrimToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.TrimToolStripMenuItem.Text = "左右の空白の削除"
        '
        'RTrimToolStripMenuItem
        '
        Me.RTrimToolStripMenuItem.Name = "RTrimToolStripMenuItem"
        Me.RTrimToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RTrimToolStripMenuItem.Text = "行末の空白の削除"
        '
        'LTrimToolStripMenuItem
        '
        Me.LTrimToolStripMenuItem.Name = "LTrimToolStripMenuItem"
        Me.LTrimToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.LTrimToolStripMenuItem.Text = "行頭の空白の削除"
        '
        'NullStrRemToolStripMenuItem
        '
        Me.NullStrRemToolStripMenuItem.Name = "NullStrRemToolStripMenuItem"
        Me.NullStrRemToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.NullStrRemToolStripMenuItem.Text = "空行の削除"
        '
        'StrJoinToolStripMenuItem
        '
        Me.StrJoinToolStripMenuItem.Name = "StrJoinToolStripMenuItem"
        Me.StrJoinToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.StrJoinToolStripMenuItem.Text = "前後に文字を追加"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'VerToolStripMenuItem
        '
        Me.VerToolStripMenuItem.Name = "VerToolStripMenuItem"
        Me.VerToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.VerToolStripMenuItem.Text = "バージョン情報(&V)"
        '
        'NullStrDelButton
        '
        Me.NullStrDelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NullStrDelButton.Location = New System.Drawing.Point(431, 276)
        Me.NullStrDelButton.Name = "NullStrDelButton"
        Me.NullStrDelButton.Size = New System.Drawing.Size(100, 23)
        Me.NullStrDelButton.TabIndex = 6
        Me.NullStrDelButton.Text = "空行削除 (&N)"
        Me.NullStrDelButton.UseVisualStyleBackColor = True
        '
        'TrimButton
        '
        Me.TrimButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TrimButton.Location = New System.Drawing.Point(325, 276)
        Me.TrimButton.Name = "TrimButton"
        Me.TrimButton.Size = New System.Drawing.Size(100, 23)
        Me.TrimButton.TabIndex = 5
        Me.TrimButton.Text = "トリム（&T）"
        Me.TrimButton.UseVisualStyleBackColor = True
        '
        'TextSorter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 332)
        Me.Controls.Add(Me.TrimButton)
        Me.Controls.Add(Me.NullStrDelButton)
        Me.Controls.Add(Me.MsgLabel)
        Me.Controls.Add(Me.PluralFileCheckBox)
        Me.Controls.Add(Me.RepeatDelButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.SortButton)
        Me.Controls.Add(Me.TextListBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(552, 341)
        Me.Name = "TextSorter"
        Me.Text = "TextSorter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextListBox As System.Windows.Forms.ListBox
    Friend WithEvents SortButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents RepeatDelButton As System.Windows.Forms.Button
    Friend WithEvents PluralFileCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MsgLabel As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PluralFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NullStrDelButton As System.Windows.Forms.Button
    Friend WithEvents TrimButton As System.Windows.Forms.Button
    Friend WithEvents SearchSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SearchRemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AscSortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TyushutsuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescSortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReverseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatDelRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrimmingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTrimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTrimToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NullStrRemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RandomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrJoinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IfSortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
