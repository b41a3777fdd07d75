<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSaveOver = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemFinish = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingMySong = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingRhythm = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingSongKey = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemKanOtu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoKanOtu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotAutoKanOtu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetBarLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line1A = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line1B = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line2A = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line2B = New System.Windows.Forms.ToolStripMenuItem()
        Me.myRmSectionShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.myRmSectionNotShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBoxGakufu = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBoxGakufu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuEdit, Me.MenuLayout, Me.MenuSetting, Me.SetBarLine})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(614, 33)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemOpen, Me.ToolStripMenuItemSaveOver, Me.ToolStripMenuItemSave, Me.ToolStripSeparator1, Me.ToolStripMenuPrint, Me.ToolStripSeparator2, Me.ToolStripMenuItemVersion, Me.ToolStripMenuItem1, Me.ToolStripMenuItemFinish})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.Size = New System.Drawing.Size(79, 29)
        Me.MenuFile.Text = "ファイル"
        '
        'ToolStripMenuItemOpen
        '
        Me.ToolStripMenuItemOpen.Name = "ToolStripMenuItemOpen"
        Me.ToolStripMenuItemOpen.Size = New System.Drawing.Size(255, 34)
        Me.ToolStripMenuItemOpen.Text = "データを読む"
        '
        'ToolStripMenuItemSaveOver
        '
        Me.ToolStripMenuItemSaveOver.Name = "ToolStripMenuItemSaveOver"
        Me.ToolStripMenuItemSaveOver.Size = New System.Drawing.Size(255, 34)
        Me.ToolStripMenuItemSaveOver.Text = "上書き保存"
        '
        'ToolStripMenuItemSave
        '
        Me.ToolStripMenuItemSave.Name = "ToolStripMenuItemSave"
        Me.ToolStripMenuItemSave.Size = New System.Drawing.Size(255, 34)
        Me.ToolStripMenuItemSave.Text = "名前を付けて保存"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(252, 6)
        '
        'ToolStripMenuPrint
        '
        Me.ToolStripMenuPrint.Name = "ToolStripMenuPrint"
        Me.ToolStripMenuPrint.Size = New System.Drawing.Size(255, 34)
        Me.ToolStripMenuPrint.Text = "印刷用画像の出力"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(252, 6)
        '
        'ToolStripMenuItemVersion
        '
        Me.ToolStripMenuItemVersion.Name = "ToolStripMenuItemVersion"
        Me.ToolStripMenuItemVersion.Size = New System.Drawing.Size(255, 34)
        Me.ToolStripMenuItemVersion.Text = "Version"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(252, 6)
        '
        'ToolStripMenuItemFinish
        '
        Me.ToolStripMenuItemFinish.Name = "ToolStripMenuItemFinish"
        Me.ToolStripMenuItemFinish.Size = New System.Drawing.Size(255, 34)
        Me.ToolStripMenuItemFinish.Text = "終了"
        '
        'MenuEdit
        '
        Me.MenuEdit.Name = "MenuEdit"
        Me.MenuEdit.Size = New System.Drawing.Size(115, 29)
        Me.MenuEdit.Text = "楽譜の編集"
        '
        'MenuLayout
        '
        Me.MenuLayout.Name = "MenuLayout"
        Me.MenuLayout.Size = New System.Drawing.Size(115, 29)
        Me.MenuLayout.Text = "符号の配置"
        '
        'MenuSetting
        '
        Me.MenuSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingMySong, Me.SettingRhythm, Me.SettingSongKey, Me.MenuItemKanOtu})
        Me.MenuSetting.Name = "MenuSetting"
        Me.MenuSetting.Size = New System.Drawing.Size(64, 29)
        Me.MenuSetting.Text = "設定"
        '
        'SettingMySong
        '
        Me.SettingMySong.Name = "SettingMySong"
        Me.SettingMySong.Size = New System.Drawing.Size(242, 34)
        Me.SettingMySong.Text = "曲名など"
        '
        'SettingRhythm
        '
        Me.SettingRhythm.Name = "SettingRhythm"
        Me.SettingRhythm.Size = New System.Drawing.Size(242, 34)
        Me.SettingRhythm.Text = "特殊リズムの作成"
        '
        'SettingSongKey
        '
        Me.SettingSongKey.Name = "SettingSongKey"
        Me.SettingSongKey.Size = New System.Drawing.Size(242, 34)
        Me.SettingSongKey.Text = "曲のキー調整"
        '
        'MenuItemKanOtu
        '
        Me.MenuItemKanOtu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoKanOtu, Me.NotAutoKanOtu})
        Me.MenuItemKanOtu.Name = "MenuItemKanOtu"
        Me.MenuItemKanOtu.Size = New System.Drawing.Size(242, 34)
        Me.MenuItemKanOtu.Text = "甲乙の判定"
        '
        'AutoKanOtu
        '
        Me.AutoKanOtu.Name = "AutoKanOtu"
        Me.AutoKanOtu.Size = New System.Drawing.Size(263, 34)
        Me.AutoKanOtu.Text = "自動判定を行う"
        '
        'NotAutoKanOtu
        '
        Me.NotAutoKanOtu.Name = "NotAutoKanOtu"
        Me.NotAutoKanOtu.Size = New System.Drawing.Size(263, 34)
        Me.NotAutoKanOtu.Text = "自動判定を行わない"
        '
        'SetBarLine
        '
        Me.SetBarLine.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Line1A, Me.Line1B, Me.Line2A, Me.Line2B, Me.myRmSectionShow, Me.myRmSectionNotShow})
        Me.SetBarLine.Name = "SetBarLine"
        Me.SetBarLine.Size = New System.Drawing.Size(133, 29)
        Me.SetBarLine.Text = "小節線の表示"
        '
        'Line1A
        '
        Me.Line1A.Name = "Line1A"
        Me.Line1A.Size = New System.Drawing.Size(375, 34)
        Me.Line1A.Text = "１列横線あり"
        '
        'Line1B
        '
        Me.Line1B.Name = "Line1B"
        Me.Line1B.Size = New System.Drawing.Size(375, 34)
        Me.Line1B.Text = "１列横線なし(節区切り記号と併用)"
        '
        'Line2A
        '
        Me.Line2A.Name = "Line2A"
        Me.Line2A.Size = New System.Drawing.Size(375, 34)
        Me.Line2A.Text = "２列横線あり(合奏)"
        '
        'Line2B
        '
        Me.Line2B.Name = "Line2B"
        Me.Line2B.Size = New System.Drawing.Size(375, 34)
        Me.Line2B.Text = "２列横線なし(節区切り記号と併用)"
        '
        'myRmSectionShow
        '
        Me.myRmSectionShow.Name = "myRmSectionShow"
        Me.myRmSectionShow.Size = New System.Drawing.Size(375, 34)
        Me.myRmSectionShow.Text = "特殊リズム使用小節を赤枠表示"
        '
        'myRmSectionNotShow
        '
        Me.myRmSectionNotShow.Name = "myRmSectionNotShow"
        Me.myRmSectionNotShow.Size = New System.Drawing.Size(375, 34)
        Me.myRmSectionNotShow.Text = "特殊リズム使用小節を赤枠非表示"
        '
        'PictureBoxGakufu
        '
        Me.PictureBoxGakufu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBoxGakufu.Location = New System.Drawing.Point(0, 37)
        Me.PictureBoxGakufu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBoxGakufu.Name = "PictureBoxGakufu"
        Me.PictureBoxGakufu.Size = New System.Drawing.Size(335, 304)
        Me.PictureBoxGakufu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxGakufu.TabIndex = 0
        Me.PictureBoxGakufu.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(614, 578)
        Me.Controls.Add(Me.PictureBoxGakufu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form1"
        Me.Text = "尺八譜の編集"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBoxGakufu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuFile As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOpen As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSave As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemFinish As ToolStripMenuItem
    Friend WithEvents PictureBoxGakufu As PictureBox
    Friend WithEvents MenuEdit As ToolStripMenuItem
    Friend WithEvents MenuLayout As ToolStripMenuItem
    Friend WithEvents MenuSetting As ToolStripMenuItem
    Friend WithEvents SettingMySong As ToolStripMenuItem
    Friend WithEvents SettingRhythm As ToolStripMenuItem
    Friend WithEvents SettingSongKey As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuPrint As ToolStripMenuItem
    Friend WithEvents SetBarLine As ToolStripMenuItem
    Friend WithEvents Line1A As ToolStripMenuItem
    Friend WithEvents Line1B As ToolStripMenuItem
    Friend WithEvents Line2A As ToolStripMenuItem
    Friend WithEvents Line2B As ToolStripMenuItem
    Friend WithEvents myRmSectionShow As ToolStripMenuItem
    Friend WithEvents myRmSectionNotShow As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSaveOver As ToolStripMenuItem
    Friend WithEvents MenuItemKanOtu As ToolStripMenuItem
    Friend WithEvents AutoKanOtu As ToolStripMenuItem
    Friend WithEvents NotAutoKanOtu As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemVersion As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
End Class
