<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSubp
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
        Me.STreeView = New System.Windows.Forms.TreeView()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolsMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnRet = New System.Windows.Forms.Button()
        Me.btnRetBangou = New System.Windows.Forms.Button()
        Me.lblSpName = New System.Windows.Forms.Label()
        Me.lblBaseFile = New System.Windows.Forms.Label()
        Me.picBaseFile = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picPreview = New System.Windows.Forms.PictureBox()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.lblNo1 = New System.Windows.Forms.Label()
        Me.lblNo2 = New System.Windows.Forms.Label()
        Me.lblNo3 = New System.Windows.Forms.Label()
        Me.lblNo4 = New System.Windows.Forms.Label()
        Me.lblNo5 = New System.Windows.Forms.Label()
        Me.lblNo6 = New System.Windows.Forms.Label()
        Me.picNo1 = New System.Windows.Forms.PictureBox()
        Me.picNo2 = New System.Windows.Forms.PictureBox()
        Me.picNo3 = New System.Windows.Forms.PictureBox()
        Me.picNo4 = New System.Windows.Forms.PictureBox()
        Me.picNo5 = New System.Windows.Forms.PictureBox()
        Me.picNo6 = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.StatusStrip.SuspendLayout()
        CType(Me.picBaseFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNo6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'STreeView
        '
        Me.STreeView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.STreeView.Location = New System.Drawing.Point(-3, 0)
        Me.STreeView.Name = "STreeView"
        Me.STreeView.Size = New System.Drawing.Size(252, 278)
        Me.STreeView.TabIndex = 1
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolsMsg})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 281)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(724, 23)
        Me.StatusStrip.TabIndex = 3
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ToolsMsg
        '
        Me.ToolsMsg.Name = "ToolsMsg"
        Me.ToolsMsg.Size = New System.Drawing.Size(59, 18)
        Me.ToolsMsg.Text = "toolsMsg"
        '
        'btnRet
        '
        Me.btnRet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRet.Location = New System.Drawing.Point(505, 247)
        Me.btnRet.Name = "btnRet"
        Me.btnRet.Size = New System.Drawing.Size(104, 28)
        Me.btnRet.TabIndex = 96
        Me.btnRet.TabStop = False
        Me.btnRet.Text = "戻る"
        Me.btnRet.UseVisualStyleBackColor = True
        '
        'btnRetBangou
        '
        Me.btnRetBangou.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRetBangou.Location = New System.Drawing.Point(608, 247)
        Me.btnRetBangou.Name = "btnRetBangou"
        Me.btnRetBangou.Size = New System.Drawing.Size(104, 28)
        Me.btnRetBangou.TabIndex = 99
        Me.btnRetBangou.TabStop = False
        Me.btnRetBangou.Text = "メイン画面へ転送"
        Me.btnRetBangou.UseVisualStyleBackColor = True
        '
        'lblSpName
        '
        Me.lblSpName.AllowDrop = True
        Me.lblSpName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSpName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSpName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSpName.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblSpName.Location = New System.Drawing.Point(288, 0)
        Me.lblSpName.Name = "lblSpName"
        Me.lblSpName.Size = New System.Drawing.Size(399, 30)
        Me.lblSpName.TabIndex = 100
        Me.lblSpName.Text = "ツリー表示から番号編集するパーツを選択して下さい。"
        Me.lblSpName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBaseFile
        '
        Me.lblBaseFile.AllowDrop = True
        Me.lblBaseFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBaseFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBaseFile.Location = New System.Drawing.Point(255, 39)
        Me.lblBaseFile.Name = "lblBaseFile"
        Me.lblBaseFile.Size = New System.Drawing.Size(121, 30)
        Me.lblBaseFile.TabIndex = 101
        Me.lblBaseFile.Text = "ベースがあれば貼付"
        Me.lblBaseFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBaseFile
        '
        Me.picBaseFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picBaseFile.Location = New System.Drawing.Point(255, 72)
        Me.picBaseFile.Name = "picBaseFile"
        Me.picBaseFile.Size = New System.Drawing.Size(121, 45)
        Me.picBaseFile.TabIndex = 102
        Me.picBaseFile.TabStop = False
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(255, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 18)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "プレビュー画像"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picPreview
        '
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPreview.Location = New System.Drawing.Point(255, 148)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(121, 45)
        Me.picPreview.TabIndex = 104
        Me.picPreview.TabStop = False
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(255, 211)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(121, 34)
        Me.btnPreview.TabIndex = 105
        Me.btnPreview.TabStop = False
        Me.btnPreview.Text = "プレビュー(F2)"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'lblNo1
        '
        Me.lblNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNo1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo1.ForeColor = System.Drawing.Color.Blue
        Me.lblNo1.Location = New System.Drawing.Point(395, 39)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(81, 30)
        Me.lblNo1.TabIndex = 106
        Me.lblNo1.Text = "１桁目"
        Me.lblNo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNo2
        '
        Me.lblNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNo2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo2.ForeColor = System.Drawing.Color.Blue
        Me.lblNo2.Location = New System.Drawing.Point(505, 39)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(81, 30)
        Me.lblNo2.TabIndex = 107
        Me.lblNo2.Text = "２桁目"
        Me.lblNo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNo3
        '
        Me.lblNo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNo3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo3.ForeColor = System.Drawing.Color.Blue
        Me.lblNo3.Location = New System.Drawing.Point(617, 39)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(81, 30)
        Me.lblNo3.TabIndex = 108
        Me.lblNo3.Text = "３桁目"
        Me.lblNo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNo4
        '
        Me.lblNo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNo4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo4.ForeColor = System.Drawing.Color.Blue
        Me.lblNo4.Location = New System.Drawing.Point(395, 127)
        Me.lblNo4.Name = "lblNo4"
        Me.lblNo4.Size = New System.Drawing.Size(81, 30)
        Me.lblNo4.TabIndex = 109
        Me.lblNo4.Text = "４桁目"
        Me.lblNo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNo5
        '
        Me.lblNo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNo5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo5.ForeColor = System.Drawing.Color.Blue
        Me.lblNo5.Location = New System.Drawing.Point(505, 127)
        Me.lblNo5.Name = "lblNo5"
        Me.lblNo5.Size = New System.Drawing.Size(81, 30)
        Me.lblNo5.TabIndex = 110
        Me.lblNo5.Text = "５桁目"
        Me.lblNo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNo6
        '
        Me.lblNo6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNo6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo6.ForeColor = System.Drawing.Color.Blue
        Me.lblNo6.Location = New System.Drawing.Point(617, 127)
        Me.lblNo6.Name = "lblNo6"
        Me.lblNo6.Size = New System.Drawing.Size(81, 30)
        Me.lblNo6.TabIndex = 111
        Me.lblNo6.Text = "６桁目"
        Me.lblNo6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picNo1
        '
        Me.picNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNo1.Location = New System.Drawing.Point(395, 72)
        Me.picNo1.Name = "picNo1"
        Me.picNo1.Size = New System.Drawing.Size(81, 45)
        Me.picNo1.TabIndex = 112
        Me.picNo1.TabStop = False
        '
        'picNo2
        '
        Me.picNo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNo2.Location = New System.Drawing.Point(505, 72)
        Me.picNo2.Name = "picNo2"
        Me.picNo2.Size = New System.Drawing.Size(81, 45)
        Me.picNo2.TabIndex = 113
        Me.picNo2.TabStop = False
        '
        'picNo3
        '
        Me.picNo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNo3.Location = New System.Drawing.Point(617, 72)
        Me.picNo3.Name = "picNo3"
        Me.picNo3.Size = New System.Drawing.Size(81, 45)
        Me.picNo3.TabIndex = 114
        Me.picNo3.TabStop = False
        '
        'picNo4
        '
        Me.picNo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNo4.Location = New System.Drawing.Point(395, 160)
        Me.picNo4.Name = "picNo4"
        Me.picNo4.Size = New System.Drawing.Size(81, 45)
        Me.picNo4.TabIndex = 115
        Me.picNo4.TabStop = False
        '
        'picNo5
        '
        Me.picNo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNo5.Location = New System.Drawing.Point(505, 160)
        Me.picNo5.Name = "picNo5"
        Me.picNo5.Size = New System.Drawing.Size(81, 45)
        Me.picNo5.TabIndex = 116
        Me.picNo5.TabStop = False
        '
        'picNo6
        '
        Me.picNo6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNo6.Location = New System.Drawing.Point(617, 160)
        Me.picNo6.Name = "picNo6"
        Me.picNo6.Size = New System.Drawing.Size(81, 45)
        Me.picNo6.TabIndex = 117
        Me.picNo6.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(255, 247)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(121, 28)
        Me.btnSave.TabIndex = 118
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "ﾌﾟﾚﾋﾞｭｰ画像を保存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'FormSubp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 304)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.picNo6)
        Me.Controls.Add(Me.picNo5)
        Me.Controls.Add(Me.picNo4)
        Me.Controls.Add(Me.picNo3)
        Me.Controls.Add(Me.picNo2)
        Me.Controls.Add(Me.picNo1)
        Me.Controls.Add(Me.lblNo6)
        Me.Controls.Add(Me.lblNo5)
        Me.Controls.Add(Me.lblNo4)
        Me.Controls.Add(Me.lblNo3)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblNo1)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.picPreview)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.picBaseFile)
        Me.Controls.Add(Me.lblBaseFile)
        Me.Controls.Add(Me.lblSpName)
        Me.Controls.Add(Me.btnRetBangou)
        Me.Controls.Add(Me.btnRet)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.STreeView)
        Me.KeyPreview = True
        Me.Name = "FormSubp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "編成番号／車両番号 編集"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.picBaseFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNo6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents STreeView As System.Windows.Forms.TreeView
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolsMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnRet As System.Windows.Forms.Button
    Friend WithEvents btnRetBangou As System.Windows.Forms.Button
    Friend WithEvents lblSpName As System.Windows.Forms.Label
    Friend WithEvents lblBaseFile As System.Windows.Forms.Label
    Friend WithEvents picBaseFile As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents lblNo1 As System.Windows.Forms.Label
    Friend WithEvents lblNo2 As System.Windows.Forms.Label
    Friend WithEvents lblNo3 As System.Windows.Forms.Label
    Friend WithEvents lblNo4 As System.Windows.Forms.Label
    Friend WithEvents lblNo5 As System.Windows.Forms.Label
    Friend WithEvents lblNo6 As System.Windows.Forms.Label
    Friend WithEvents picNo1 As System.Windows.Forms.PictureBox
    Friend WithEvents picNo2 As System.Windows.Forms.PictureBox
    Friend WithEvents picNo3 As System.Windows.Forms.PictureBox
    Friend WithEvents picNo4 As System.Windows.Forms.PictureBox
    Friend WithEvents picNo5 As System.Windows.Forms.PictureBox
    Friend WithEvents picNo6 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
