<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKeyLevel
    Inherits System.Windows.Forms.Form

    'Form は、Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKeyLevel))
        Me.PictureBoxKey = New System.Windows.Forms.PictureBox()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnGoBack = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelComment = New System.Windows.Forms.Label()
        Me.LabelKey = New System.Windows.Forms.Label()
        Me.ComboBoxKeyLevel = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnMsgKeyLevel = New System.Windows.Forms.Button()
        CType(Me.PictureBoxKey, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxKey
        '
        Me.PictureBoxKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBoxKey.Location = New System.Drawing.Point(12, 153)
        Me.PictureBoxKey.Name = "PictureBoxKey"
        Me.PictureBoxKey.Size = New System.Drawing.Size(413, 608)
        Me.PictureBoxKey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxKey.TabIndex = 0
        Me.PictureBoxKey.TabStop = False
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Lime
        Me.btnApply.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Red
        Me.btnApply.Location = New System.Drawing.Point(23, 18)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(103, 39)
        Me.btnApply.TabIndex = 19
        Me.btnApply.Text = "試行"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'btnGoBack
        '
        Me.btnGoBack.BackColor = System.Drawing.Color.White
        Me.btnGoBack.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGoBack.Location = New System.Drawing.Point(286, 21)
        Me.btnGoBack.Name = "btnGoBack"
        Me.btnGoBack.Size = New System.Drawing.Size(109, 36)
        Me.btnGoBack.TabIndex = 20
        Me.btnGoBack.Text = "元に戻す"
        Me.btnGoBack.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.LabelComment)
        Me.GroupBox1.Controls.Add(Me.LabelKey)
        Me.GroupBox1.Controls.Add(Me.ComboBoxKeyLevel)
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Controls.Add(Me.btnGoBack)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(415, 94)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'LabelComment
        '
        Me.LabelComment.AutoSize = True
        Me.LabelComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelComment.ForeColor = System.Drawing.Color.Black
        Me.LabelComment.Location = New System.Drawing.Point(61, 64)
        Me.LabelComment.Name = "LabelComment"
        Me.LabelComment.Size = New System.Drawing.Size(295, 15)
        Me.LabelComment.TabIndex = 24
        Me.LabelComment.Text = "全ての音は鍵盤に表示されている音に変換される"
        '
        'LabelKey
        '
        Me.LabelKey.AutoSize = True
        Me.LabelKey.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelKey.Location = New System.Drawing.Point(183, 8)
        Me.LabelKey.Name = "LabelKey"
        Me.LabelKey.Size = New System.Drawing.Size(46, 15)
        Me.LabelKey.TabIndex = 23
        Me.LabelKey.Text = "キー値"
        '
        'ComboBoxKeyLevel
        '
        Me.ComboBoxKeyLevel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxKeyLevel.ForeColor = System.Drawing.Color.Blue
        Me.ComboBoxKeyLevel.FormattingEnabled = True
        Me.ComboBoxKeyLevel.Location = New System.Drawing.Point(167, 27)
        Me.ComboBoxKeyLevel.Name = "ComboBoxKeyLevel"
        Me.ComboBoxKeyLevel.Size = New System.Drawing.Size(78, 28)
        Me.ComboBoxKeyLevel.TabIndex = 22
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(25, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(126, 37)
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "保存し閉じる"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.Location = New System.Drawing.Point(294, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(108, 37)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnMsgKeyLevel
        '
        Me.btnMsgKeyLevel.Font = New System.Drawing.Font("MS UI Gothic", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMsgKeyLevel.Location = New System.Drawing.Point(168, 21)
        Me.btnMsgKeyLevel.Name = "btnMsgKeyLevel"
        Me.btnMsgKeyLevel.Size = New System.Drawing.Size(105, 24)
        Me.btnMsgKeyLevel.TabIndex = 26
        Me.btnMsgKeyLevel.Text = "保存後の対応"
        Me.btnMsgKeyLevel.UseVisualStyleBackColor = True
        '
        'FormKeyLevel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(431, 734)
        Me.Controls.Add(Me.btnMsgKeyLevel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBoxKey)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "FormKeyLevel"
        Me.Text = "楽譜全体のキーを変更する"
        CType(Me.PictureBoxKey, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents PictureBoxKey As PictureBox
    Friend WithEvents btnApply As Button
    Friend WithEvents btnGoBack As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBoxKeyLevel As ComboBox
    Friend WithEvents LabelKey As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents LabelComment As Label
    Friend WithEvents btnMsgKeyLevel As Button
End Class
