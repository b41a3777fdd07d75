<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMusic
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMusic))
        Me.PicturBoxMusic = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxColumnNumber = New System.Windows.Forms.ComboBox()
        Me.LabelnColumn = New System.Windows.Forms.Label()
        Me.btnGoTry = New System.Windows.Forms.Button()
        Me.btnGoBack = New System.Windows.Forms.Button()
        Me.LabelWrite = New System.Windows.Forms.Label()
        Me.LabelGassou = New System.Windows.Forms.Label()
        Me.LabelnRow = New System.Windows.Forms.Label()
        Me.checkbtnGassou = New System.Windows.Forms.CheckBox()
        Me.checkbtnTitleWrite = New System.Windows.Forms.CheckBox()
        Me.ComboBoxRowNumber = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textSubTitle2 = New System.Windows.Forms.TextBox()
        Me.LabelPage = New System.Windows.Forms.Label()
        Me.textTitle = New System.Windows.Forms.TextBox()
        Me.LabelSongName2 = New System.Windows.Forms.Label()
        Me.textPage = New System.Windows.Forms.TextBox()
        Me.textSubTitle1 = New System.Windows.Forms.TextBox()
        Me.LabelSongName1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnMsgMusic = New System.Windows.Forms.Button()
        CType(Me.PicturBoxMusic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicturBoxMusic
        '
        Me.PicturBoxMusic.BackColor = System.Drawing.Color.White
        Me.PicturBoxMusic.Location = New System.Drawing.Point(500, 0)
        Me.PicturBoxMusic.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicturBoxMusic.Name = "PicturBoxMusic"
        Me.PicturBoxMusic.Size = New System.Drawing.Size(385, 519)
        Me.PicturBoxMusic.TabIndex = 118
        Me.PicturBoxMusic.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.ComboBoxColumnNumber)
        Me.GroupBox3.Controls.Add(Me.LabelnColumn)
        Me.GroupBox3.Controls.Add(Me.btnGoTry)
        Me.GroupBox3.Controls.Add(Me.btnGoBack)
        Me.GroupBox3.Controls.Add(Me.LabelWrite)
        Me.GroupBox3.Controls.Add(Me.LabelGassou)
        Me.GroupBox3.Controls.Add(Me.LabelnRow)
        Me.GroupBox3.Controls.Add(Me.checkbtnGassou)
        Me.GroupBox3.Controls.Add(Me.checkbtnTitleWrite)
        Me.GroupBox3.Controls.Add(Me.ComboBoxRowNumber)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.textSubTitle2)
        Me.GroupBox3.Controls.Add(Me.LabelPage)
        Me.GroupBox3.Controls.Add(Me.textTitle)
        Me.GroupBox3.Controls.Add(Me.LabelSongName2)
        Me.GroupBox3.Controls.Add(Me.textPage)
        Me.GroupBox3.Controls.Add(Me.textSubTitle1)
        Me.GroupBox3.Controls.Add(Me.LabelSongName1)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 45)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(494, 474)
        Me.GroupBox3.TabIndex = 130
        Me.GroupBox3.TabStop = False
        '
        'ComboBoxColumnNumber
        '
        Me.ComboBoxColumnNumber.BackColor = System.Drawing.Color.White
        Me.ComboBoxColumnNumber.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxColumnNumber.ForeColor = System.Drawing.Color.Red
        Me.ComboBoxColumnNumber.FormattingEnabled = True
        Me.ComboBoxColumnNumber.Location = New System.Drawing.Point(145, 322)
        Me.ComboBoxColumnNumber.Name = "ComboBoxColumnNumber"
        Me.ComboBoxColumnNumber.Size = New System.Drawing.Size(80, 28)
        Me.ComboBoxColumnNumber.TabIndex = 143
        '
        'LabelnColumn
        '
        Me.LabelnColumn.AutoSize = True
        Me.LabelnColumn.Location = New System.Drawing.Point(14, 329)
        Me.LabelnColumn.Name = "LabelnColumn"
        Me.LabelnColumn.Size = New System.Drawing.Size(79, 15)
        Me.LabelnColumn.TabIndex = 142
        Me.LabelnColumn.Text = "譜面の列数"
        '
        'btnGoTry
        '
        Me.btnGoTry.BackColor = System.Drawing.Color.Blue
        Me.btnGoTry.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGoTry.ForeColor = System.Drawing.Color.White
        Me.btnGoTry.Location = New System.Drawing.Point(140, 20)
        Me.btnGoTry.Name = "btnGoTry"
        Me.btnGoTry.Size = New System.Drawing.Size(105, 36)
        Me.btnGoTry.TabIndex = 140
        Me.btnGoTry.Text = "試行"
        Me.btnGoTry.UseVisualStyleBackColor = False
        '
        'btnGoBack
        '
        Me.btnGoBack.BackColor = System.Drawing.Color.Blue
        Me.btnGoBack.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGoBack.ForeColor = System.Drawing.Color.White
        Me.btnGoBack.Location = New System.Drawing.Point(364, 20)
        Me.btnGoBack.Name = "btnGoBack"
        Me.btnGoBack.Size = New System.Drawing.Size(105, 36)
        Me.btnGoBack.TabIndex = 139
        Me.btnGoBack.Text = "元に戻す"
        Me.btnGoBack.UseVisualStyleBackColor = False
        '
        'LabelWrite
        '
        Me.LabelWrite.AutoSize = True
        Me.LabelWrite.Location = New System.Drawing.Point(13, 230)
        Me.LabelWrite.Name = "LabelWrite"
        Me.LabelWrite.Size = New System.Drawing.Size(95, 15)
        Me.LabelWrite.TabIndex = 134
        Me.LabelWrite.Text = "曲名などを書く"
        '
        'LabelGassou
        '
        Me.LabelGassou.AutoSize = True
        Me.LabelGassou.Location = New System.Drawing.Point(13, 418)
        Me.LabelGassou.Name = "LabelGassou"
        Me.LabelGassou.Size = New System.Drawing.Size(102, 15)
        Me.LabelGassou.TabIndex = 133
        Me.LabelGassou.Text = "二部合奏である"
        '
        'LabelnRow
        '
        Me.LabelnRow.AutoSize = True
        Me.LabelnRow.Location = New System.Drawing.Point(14, 368)
        Me.LabelnRow.Name = "LabelnRow"
        Me.LabelnRow.Size = New System.Drawing.Size(79, 15)
        Me.LabelnRow.TabIndex = 132
        Me.LabelnRow.Text = "譜面の行数"
        '
        'checkbtnGassou
        '
        Me.checkbtnGassou.AutoSize = True
        Me.checkbtnGassou.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkbtnGassou.Location = New System.Drawing.Point(145, 415)
        Me.checkbtnGassou.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.checkbtnGassou.Name = "checkbtnGassou"
        Me.checkbtnGassou.Size = New System.Drawing.Size(18, 17)
        Me.checkbtnGassou.TabIndex = 123
        Me.checkbtnGassou.UseVisualStyleBackColor = True
        '
        'checkbtnTitleWrite
        '
        Me.checkbtnTitleWrite.AutoSize = True
        Me.checkbtnTitleWrite.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.checkbtnTitleWrite.Location = New System.Drawing.Point(145, 230)
        Me.checkbtnTitleWrite.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.checkbtnTitleWrite.Name = "checkbtnTitleWrite"
        Me.checkbtnTitleWrite.Size = New System.Drawing.Size(18, 17)
        Me.checkbtnTitleWrite.TabIndex = 124
        Me.checkbtnTitleWrite.UseVisualStyleBackColor = True
        '
        'ComboBoxRowNumber
        '
        Me.ComboBoxRowNumber.BackColor = System.Drawing.Color.White
        Me.ComboBoxRowNumber.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxRowNumber.ForeColor = System.Drawing.Color.Red
        Me.ComboBoxRowNumber.FormattingEnabled = True
        Me.ComboBoxRowNumber.Location = New System.Drawing.Point(145, 361)
        Me.ComboBoxRowNumber.Name = "ComboBoxRowNumber"
        Me.ComboBoxRowNumber.Size = New System.Drawing.Size(80, 28)
        Me.ComboBoxRowNumber.TabIndex = 131
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 187)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 15)
        Me.Label1.TabIndex = 130
        Me.Label1.Text = "作詞・作曲など2"
        '
        'textSubTitle2
        '
        Me.textSubTitle2.Font = New System.Drawing.Font("ＭＳ 明朝", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.textSubTitle2.Location = New System.Drawing.Point(145, 182)
        Me.textSubTitle2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.textSubTitle2.Name = "textSubTitle2"
        Me.textSubTitle2.Size = New System.Drawing.Size(337, 24)
        Me.textSubTitle2.TabIndex = 129
        '
        'LabelPage
        '
        Me.LabelPage.AutoSize = True
        Me.LabelPage.Location = New System.Drawing.Point(13, 281)
        Me.LabelPage.Name = "LabelPage"
        Me.LabelPage.Size = New System.Drawing.Size(58, 15)
        Me.LabelPage.TabIndex = 128
        Me.LabelPage.Text = "ページ数"
        '
        'textTitle
        '
        Me.textTitle.Font = New System.Drawing.Font("ＭＳ 明朝", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.textTitle.Location = New System.Drawing.Point(145, 86)
        Me.textTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.textTitle.Name = "textTitle"
        Me.textTitle.Size = New System.Drawing.Size(337, 24)
        Me.textTitle.TabIndex = 99
        '
        'LabelSongName2
        '
        Me.LabelSongName2.AutoSize = True
        Me.LabelSongName2.Location = New System.Drawing.Point(13, 140)
        Me.LabelSongName2.Name = "LabelSongName2"
        Me.LabelSongName2.Size = New System.Drawing.Size(107, 15)
        Me.LabelSongName2.TabIndex = 103
        Me.LabelSongName2.Text = "作詞・作曲など1"
        '
        'textPage
        '
        Me.textPage.BackColor = System.Drawing.Color.White
        Me.textPage.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.textPage.Location = New System.Drawing.Point(145, 271)
        Me.textPage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.textPage.Name = "textPage"
        Me.textPage.Size = New System.Drawing.Size(80, 27)
        Me.textPage.TabIndex = 127
        Me.textPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'textSubTitle1
        '
        Me.textSubTitle1.Font = New System.Drawing.Font("ＭＳ 明朝", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.textSubTitle1.Location = New System.Drawing.Point(145, 134)
        Me.textSubTitle1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.textSubTitle1.Name = "textSubTitle1"
        Me.textSubTitle1.Size = New System.Drawing.Size(337, 24)
        Me.textSubTitle1.TabIndex = 102
        '
        'LabelSongName1
        '
        Me.LabelSongName1.AutoSize = True
        Me.LabelSongName1.Location = New System.Drawing.Point(13, 92)
        Me.LabelSongName1.Name = "LabelSongName1"
        Me.LabelSongName1.Size = New System.Drawing.Size(57, 15)
        Me.LabelSongName1.TabIndex = 100
        Me.LabelSongName1.Text = "曲　　名"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(12, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(148, 38)
        Me.btnSave.TabIndex = 134
        Me.btnSave.Text = "保存し閉じる"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.Location = New System.Drawing.Point(355, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(116, 37)
        Me.btnCancel.TabIndex = 135
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnMsgMusic
        '
        Me.btnMsgMusic.Font = New System.Drawing.Font("MS UI Gothic", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMsgMusic.Location = New System.Drawing.Point(203, 12)
        Me.btnMsgMusic.Name = "btnMsgMusic"
        Me.btnMsgMusic.Size = New System.Drawing.Size(110, 28)
        Me.btnMsgMusic.TabIndex = 136
        Me.btnMsgMusic.Text = "保存後の対応"
        Me.btnMsgMusic.UseVisualStyleBackColor = True
        '
        'FormMusic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(897, 530)
        Me.Controls.Add(Me.btnMsgMusic)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PicturBoxMusic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FormMusic"
        Me.Text = "曲名など"
        CType(Me.PicturBoxMusic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PicturBoxMusic As Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents LabelPage As Windows.Forms.Label
    Friend WithEvents textTitle As Windows.Forms.TextBox
    Friend WithEvents LabelSongName2 As Windows.Forms.Label
    Friend WithEvents textPage As Windows.Forms.TextBox
    Friend WithEvents textSubTitle1 As Windows.Forms.TextBox
    Friend WithEvents LabelSongName1 As Windows.Forms.Label
    Friend WithEvents checkbtnTitleWrite As Windows.Forms.CheckBox
    Friend WithEvents checkbtnGassou As Windows.Forms.CheckBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents textSubTitle2 As Windows.Forms.TextBox
    Friend WithEvents ComboBoxRowNumber As Windows.Forms.ComboBox
    Friend WithEvents LabelnRow As Windows.Forms.Label
    Friend WithEvents LabelGassou As Windows.Forms.Label
    Friend WithEvents LabelWrite As Windows.Forms.Label
    Friend WithEvents btnGoTry As Windows.Forms.Button
    Friend WithEvents btnGoBack As Windows.Forms.Button
    Friend WithEvents btnSave As Windows.Forms.Button
    Friend WithEvents btnCancel As Windows.Forms.Button
    Friend WithEvents LabelnColumn As Windows.Forms.Label
    Friend WithEvents ComboBoxColumnNumber As Windows.Forms.ComboBox
    Friend WithEvents btnMsgMusic As Windows.Forms.Button
End Class
