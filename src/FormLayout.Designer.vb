<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormLayout
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLayout))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelSectionID = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LabeSectText = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxImgSection = New System.Windows.Forms.PictureBox()
        Me.PictureBoxScale = New System.Windows.Forms.PictureBox()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.move_up = New System.Windows.Forms.Button()
        Me.move_down = New System.Windows.Forms.Button()
        Me.where_up = New System.Windows.Forms.Button()
        Me.where_down = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.pbColor2 = New System.Windows.Forms.PictureBox()
        Me.pbColor12 = New System.Windows.Forms.PictureBox()
        Me.pbColor1 = New System.Windows.Forms.PictureBox()
        Me.pbColor11 = New System.Windows.Forms.PictureBox()
        Me.pbColor3 = New System.Windows.Forms.PictureBox()
        Me.pbColor7 = New System.Windows.Forms.PictureBox()
        Me.pbColor6 = New System.Windows.Forms.PictureBox()
        Me.pbColor10 = New System.Windows.Forms.PictureBox()
        Me.pbColor4 = New System.Windows.Forms.PictureBox()
        Me.pbColor9 = New System.Windows.Forms.PictureBox()
        Me.pbColor5 = New System.Windows.Forms.PictureBox()
        Me.pbColor8 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxSpace = New System.Windows.Forms.GroupBox()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.LabelSpace = New System.Windows.Forms.Label()
        Me.GroupBottomSpace = New System.Windows.Forms.GroupBox()
        Me.btnPlus2 = New System.Windows.Forms.Button()
        Me.btnMinus2 = New System.Windows.Forms.Button()
        Me.LabelBottom = New System.Windows.Forms.Label()
        Me.GroupBoxLayout = New System.Windows.Forms.GroupBox()
        Me.btnMinus3 = New System.Windows.Forms.Button()
        Me.btnPlus3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioBtnMedium = New System.Windows.Forms.RadioButton()
        Me.RadioBtnSlow = New System.Windows.Forms.RadioButton()
        Me.RadioBtnHigh = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.PictureBoxImgSection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.pbColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbColor8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSpace.SuspendLayout()
        Me.GroupBottomSpace.SuspendLayout()
        Me.GroupBoxLayout.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.LabelSectionID)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.LabeSectText)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Location = New System.Drawing.Point(11, -1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(566, 71)
        Me.GroupBox1.TabIndex = 249
        Me.GroupBox1.TabStop = False
        '
        'LabelSectionID
        '
        Me.LabelSectionID.AutoSize = True
        Me.LabelSectionID.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSectionID.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelSectionID.ForeColor = System.Drawing.Color.White
        Me.LabelSectionID.Location = New System.Drawing.Point(292, 25)
        Me.LabelSectionID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSectionID.Name = "LabelSectionID"
        Me.LabelSectionID.Size = New System.Drawing.Size(34, 36)
        Me.LabelSectionID.TabIndex = 250
        Me.LabelSectionID.Text = "1"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(14, 19)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(139, 42)
        Me.btnSave.TabIndex = 247
        Me.btnSave.Text = "OK"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'LabeSectText
        '
        Me.LabeSectText.AutoSize = True
        Me.LabeSectText.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabeSectText.ForeColor = System.Drawing.Color.Black
        Me.LabeSectText.Location = New System.Drawing.Point(161, 34)
        Me.LabeSectText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabeSectText.Name = "LabeSectText"
        Me.LabeSectText.Size = New System.Drawing.Size(98, 22)
        Me.LabeSectText.TabIndex = 241
        Me.LabeSectText.Text = "小節番号"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.Location = New System.Drawing.Point(411, 18)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(139, 42)
        Me.btnCancel.TabIndex = 248
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox21.Controls.Add(Me.PictureBoxImgSection)
        Me.GroupBox21.Controls.Add(Me.PictureBoxScale)
        Me.GroupBox21.Controls.Add(Me.btnChange)
        Me.GroupBox21.Controls.Add(Me.Label2)
        Me.GroupBox21.Controls.Add(Me.Label1)
        Me.GroupBox21.Controls.Add(Me.move_up)
        Me.GroupBox21.Controls.Add(Me.move_down)
        Me.GroupBox21.Controls.Add(Me.where_up)
        Me.GroupBox21.Controls.Add(Me.where_down)
        Me.GroupBox21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox21.ForeColor = System.Drawing.Color.Black
        Me.GroupBox21.Location = New System.Drawing.Point(15, 278)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(564, 635)
        Me.GroupBox21.TabIndex = 247
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "配置操作"
        '
        'PictureBoxImgSection
        '
        Me.PictureBoxImgSection.BackColor = System.Drawing.Color.White
        Me.PictureBoxImgSection.Location = New System.Drawing.Point(224, 26)
        Me.PictureBoxImgSection.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxImgSection.Name = "PictureBoxImgSection"
        Me.PictureBoxImgSection.Size = New System.Drawing.Size(140, 565)
        Me.PictureBoxImgSection.TabIndex = 241
        Me.PictureBoxImgSection.TabStop = False
        '
        'PictureBoxScale
        '
        Me.PictureBoxScale.BackColor = System.Drawing.Color.White
        Me.PictureBoxScale.Location = New System.Drawing.Point(199, 26)
        Me.PictureBoxScale.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxScale.Name = "PictureBoxScale"
        Me.PictureBoxScale.Size = New System.Drawing.Size(20, 259)
        Me.PictureBoxScale.TabIndex = 245
        Me.PictureBoxScale.TabStop = False
        '
        'btnChange
        '
        Me.btnChange.BackColor = System.Drawing.Color.Gray
        Me.btnChange.Location = New System.Drawing.Point(392, 183)
        Me.btnChange.Margin = New System.Windows.Forms.Padding(4)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(135, 38)
        Me.btnChange.TabIndex = 244
        Me.btnChange.Text = "上下/長短"
        Me.btnChange.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(427, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 18)
        Me.Label2.TabIndex = 242
        Me.Label2.Text = "操　作"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(62, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 18)
        Me.Label1.TabIndex = 241
        Me.Label1.Text = "符号の選択"
        '
        'move_up
        '
        Me.move_up.BackColor = System.Drawing.Color.White
        Me.move_up.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.move_up.Location = New System.Drawing.Point(410, 72)
        Me.move_up.Margin = New System.Windows.Forms.Padding(4)
        Me.move_up.Name = "move_up"
        Me.move_up.Size = New System.Drawing.Size(96, 49)
        Me.move_up.TabIndex = 40
        Me.move_up.Text = "上へ"
        Me.move_up.UseVisualStyleBackColor = False
        '
        'move_down
        '
        Me.move_down.BackColor = System.Drawing.Color.White
        Me.move_down.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.move_down.Location = New System.Drawing.Point(406, 299)
        Me.move_down.Margin = New System.Windows.Forms.Padding(4)
        Me.move_down.Name = "move_down"
        Me.move_down.Size = New System.Drawing.Size(94, 54)
        Me.move_down.TabIndex = 41
        Me.move_down.Text = "下へ"
        Me.move_down.UseVisualStyleBackColor = False
        '
        'where_up
        '
        Me.where_up.BackColor = System.Drawing.Color.White
        Me.where_up.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.where_up.ForeColor = System.Drawing.Color.Red
        Me.where_up.Location = New System.Drawing.Point(82, 72)
        Me.where_up.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.where_up.Name = "where_up"
        Me.where_up.Size = New System.Drawing.Size(60, 95)
        Me.where_up.TabIndex = 13
        Me.where_up.Text = "↑"
        Me.where_up.UseVisualStyleBackColor = False
        '
        'where_down
        '
        Me.where_down.BackColor = System.Drawing.Color.White
        Me.where_down.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.where_down.ForeColor = System.Drawing.Color.Red
        Me.where_down.Location = New System.Drawing.Point(80, 263)
        Me.where_down.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.where_down.Name = "where_down"
        Me.where_down.Size = New System.Drawing.Size(62, 90)
        Me.where_down.TabIndex = 14
        Me.where_down.Text = "↓"
        Me.where_down.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox16.Controls.Add(Me.pbColor2)
        Me.GroupBox16.Controls.Add(Me.pbColor12)
        Me.GroupBox16.Controls.Add(Me.pbColor1)
        Me.GroupBox16.Controls.Add(Me.pbColor11)
        Me.GroupBox16.Controls.Add(Me.pbColor3)
        Me.GroupBox16.Controls.Add(Me.pbColor7)
        Me.GroupBox16.Controls.Add(Me.pbColor6)
        Me.GroupBox16.Controls.Add(Me.pbColor10)
        Me.GroupBox16.Controls.Add(Me.pbColor4)
        Me.GroupBox16.Controls.Add(Me.pbColor9)
        Me.GroupBox16.Controls.Add(Me.pbColor5)
        Me.GroupBox16.Controls.Add(Me.pbColor8)
        Me.GroupBox16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(11, 73)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(422, 113)
        Me.GroupBox16.TabIndex = 245
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "符号の色"
        '
        'pbColor2
        '
        Me.pbColor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor2.Location = New System.Drawing.Point(79, 25)
        Me.pbColor2.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor2.Name = "pbColor2"
        Me.pbColor2.Size = New System.Drawing.Size(50, 35)
        Me.pbColor2.TabIndex = 25
        Me.pbColor2.TabStop = False
        '
        'pbColor12
        '
        Me.pbColor12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor12.Location = New System.Drawing.Point(358, 67)
        Me.pbColor12.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor12.Name = "pbColor12"
        Me.pbColor12.Size = New System.Drawing.Size(50, 35)
        Me.pbColor12.TabIndex = 35
        Me.pbColor12.TabStop = False
        '
        'pbColor1
        '
        Me.pbColor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor1.Location = New System.Drawing.Point(9, 25)
        Me.pbColor1.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor1.Name = "pbColor1"
        Me.pbColor1.Size = New System.Drawing.Size(50, 35)
        Me.pbColor1.TabIndex = 24
        Me.pbColor1.TabStop = False
        '
        'pbColor11
        '
        Me.pbColor11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor11.Location = New System.Drawing.Point(288, 67)
        Me.pbColor11.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor11.Name = "pbColor11"
        Me.pbColor11.Size = New System.Drawing.Size(50, 35)
        Me.pbColor11.TabIndex = 34
        Me.pbColor11.TabStop = False
        '
        'pbColor3
        '
        Me.pbColor3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor3.Location = New System.Drawing.Point(149, 25)
        Me.pbColor3.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor3.Name = "pbColor3"
        Me.pbColor3.Size = New System.Drawing.Size(50, 35)
        Me.pbColor3.TabIndex = 26
        Me.pbColor3.TabStop = False
        '
        'pbColor7
        '
        Me.pbColor7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor7.Location = New System.Drawing.Point(8, 67)
        Me.pbColor7.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor7.Name = "pbColor7"
        Me.pbColor7.Size = New System.Drawing.Size(50, 35)
        Me.pbColor7.TabIndex = 30
        Me.pbColor7.TabStop = False
        '
        'pbColor6
        '
        Me.pbColor6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor6.Location = New System.Drawing.Point(359, 25)
        Me.pbColor6.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor6.Name = "pbColor6"
        Me.pbColor6.Size = New System.Drawing.Size(50, 35)
        Me.pbColor6.TabIndex = 29
        Me.pbColor6.TabStop = False
        '
        'pbColor10
        '
        Me.pbColor10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor10.Location = New System.Drawing.Point(218, 67)
        Me.pbColor10.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor10.Name = "pbColor10"
        Me.pbColor10.Size = New System.Drawing.Size(50, 35)
        Me.pbColor10.TabIndex = 33
        Me.pbColor10.TabStop = False
        '
        'pbColor4
        '
        Me.pbColor4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor4.Location = New System.Drawing.Point(219, 25)
        Me.pbColor4.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor4.Name = "pbColor4"
        Me.pbColor4.Size = New System.Drawing.Size(50, 35)
        Me.pbColor4.TabIndex = 27
        Me.pbColor4.TabStop = False
        '
        'pbColor9
        '
        Me.pbColor9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor9.Location = New System.Drawing.Point(148, 67)
        Me.pbColor9.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor9.Name = "pbColor9"
        Me.pbColor9.Size = New System.Drawing.Size(50, 35)
        Me.pbColor9.TabIndex = 32
        Me.pbColor9.TabStop = False
        '
        'pbColor5
        '
        Me.pbColor5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor5.Location = New System.Drawing.Point(289, 25)
        Me.pbColor5.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor5.Name = "pbColor5"
        Me.pbColor5.Size = New System.Drawing.Size(50, 35)
        Me.pbColor5.TabIndex = 28
        Me.pbColor5.TabStop = False
        '
        'pbColor8
        '
        Me.pbColor8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pbColor8.Location = New System.Drawing.Point(78, 67)
        Me.pbColor8.Margin = New System.Windows.Forms.Padding(4)
        Me.pbColor8.Name = "pbColor8"
        Me.pbColor8.Size = New System.Drawing.Size(50, 35)
        Me.pbColor8.TabIndex = 31
        Me.pbColor8.TabStop = False
        '
        'GroupBoxSpace
        '
        Me.GroupBoxSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBoxSpace.Controls.Add(Me.btnPlus)
        Me.GroupBoxSpace.Controls.Add(Me.btnMinus)
        Me.GroupBoxSpace.Controls.Add(Me.LabelSpace)
        Me.GroupBoxSpace.Location = New System.Drawing.Point(17, 193)
        Me.GroupBoxSpace.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSpace.Name = "GroupBoxSpace"
        Me.GroupBoxSpace.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxSpace.Size = New System.Drawing.Size(198, 79)
        Me.GroupBoxSpace.TabIndex = 251
        Me.GroupBoxSpace.TabStop = False
        Me.GroupBoxSpace.Text = "音と音の間隔"
        '
        'btnPlus
        '
        Me.btnPlus.BackColor = System.Drawing.Color.White
        Me.btnPlus.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPlus.ForeColor = System.Drawing.Color.Red
        Me.btnPlus.Location = New System.Drawing.Point(136, 24)
        Me.btnPlus.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(50, 45)
        Me.btnPlus.TabIndex = 253
        Me.btnPlus.Text = "＋"
        Me.btnPlus.UseVisualStyleBackColor = False
        '
        'btnMinus
        '
        Me.btnMinus.BackColor = System.Drawing.Color.White
        Me.btnMinus.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMinus.ForeColor = System.Drawing.Color.Red
        Me.btnMinus.Location = New System.Drawing.Point(6, 24)
        Me.btnMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(50, 45)
        Me.btnMinus.TabIndex = 252
        Me.btnMinus.Text = "－"
        Me.btnMinus.UseVisualStyleBackColor = False
        '
        'LabelSpace
        '
        Me.LabelSpace.AutoSize = True
        Me.LabelSpace.BackColor = System.Drawing.Color.White
        Me.LabelSpace.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelSpace.ForeColor = System.Drawing.Color.Red
        Me.LabelSpace.Location = New System.Drawing.Point(77, 32)
        Me.LabelSpace.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSpace.Name = "LabelSpace"
        Me.LabelSpace.Size = New System.Drawing.Size(42, 28)
        Me.LabelSpace.TabIndex = 251
        Me.LabelSpace.Text = "10"
        '
        'GroupBottomSpace
        '
        Me.GroupBottomSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBottomSpace.Controls.Add(Me.btnPlus2)
        Me.GroupBottomSpace.Controls.Add(Me.btnMinus2)
        Me.GroupBottomSpace.Controls.Add(Me.LabelBottom)
        Me.GroupBottomSpace.Location = New System.Drawing.Point(380, 193)
        Me.GroupBottomSpace.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBottomSpace.Name = "GroupBottomSpace"
        Me.GroupBottomSpace.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBottomSpace.Size = New System.Drawing.Size(198, 79)
        Me.GroupBottomSpace.TabIndex = 252
        Me.GroupBottomSpace.TabStop = False
        Me.GroupBottomSpace.Text = "底部の余白"
        '
        'btnPlus2
        '
        Me.btnPlus2.BackColor = System.Drawing.Color.White
        Me.btnPlus2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPlus2.ForeColor = System.Drawing.Color.Red
        Me.btnPlus2.Location = New System.Drawing.Point(136, 24)
        Me.btnPlus2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlus2.Name = "btnPlus2"
        Me.btnPlus2.Size = New System.Drawing.Size(50, 45)
        Me.btnPlus2.TabIndex = 253
        Me.btnPlus2.Text = "＋"
        Me.btnPlus2.UseVisualStyleBackColor = False
        '
        'btnMinus2
        '
        Me.btnMinus2.BackColor = System.Drawing.Color.White
        Me.btnMinus2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMinus2.ForeColor = System.Drawing.Color.Red
        Me.btnMinus2.Location = New System.Drawing.Point(9, 24)
        Me.btnMinus2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMinus2.Name = "btnMinus2"
        Me.btnMinus2.Size = New System.Drawing.Size(50, 45)
        Me.btnMinus2.TabIndex = 252
        Me.btnMinus2.Text = "－"
        Me.btnMinus2.UseVisualStyleBackColor = False
        '
        'LabelBottom
        '
        Me.LabelBottom.AutoSize = True
        Me.LabelBottom.BackColor = System.Drawing.Color.White
        Me.LabelBottom.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelBottom.ForeColor = System.Drawing.Color.Red
        Me.LabelBottom.Location = New System.Drawing.Point(77, 32)
        Me.LabelBottom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(42, 28)
        Me.LabelBottom.TabIndex = 251
        Me.LabelBottom.Text = "10"
        '
        'GroupBoxLayout
        '
        Me.GroupBoxLayout.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBoxLayout.Controls.Add(Me.btnMinus3)
        Me.GroupBoxLayout.Controls.Add(Me.btnPlus3)
        Me.GroupBoxLayout.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxLayout.Location = New System.Drawing.Point(224, 193)
        Me.GroupBoxLayout.Name = "GroupBoxLayout"
        Me.GroupBoxLayout.Size = New System.Drawing.Size(147, 79)
        Me.GroupBoxLayout.TabIndex = 253
        Me.GroupBoxLayout.TabStop = False
        Me.GroupBoxLayout.Text = "符号の間隔"
        '
        'btnMinus3
        '
        Me.btnMinus3.BackColor = System.Drawing.Color.White
        Me.btnMinus3.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMinus3.ForeColor = System.Drawing.Color.Red
        Me.btnMinus3.Location = New System.Drawing.Point(12, 24)
        Me.btnMinus3.Name = "btnMinus3"
        Me.btnMinus3.Size = New System.Drawing.Size(50, 45)
        Me.btnMinus3.TabIndex = 7
        Me.btnMinus3.Text = "－"
        Me.btnMinus3.UseVisualStyleBackColor = False
        '
        'btnPlus3
        '
        Me.btnPlus3.BackColor = System.Drawing.Color.White
        Me.btnPlus3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPlus3.ForeColor = System.Drawing.Color.Red
        Me.btnPlus3.Location = New System.Drawing.Point(83, 24)
        Me.btnPlus3.Name = "btnPlus3"
        Me.btnPlus3.Size = New System.Drawing.Size(50, 45)
        Me.btnPlus3.TabIndex = 6
        Me.btnPlus3.Text = "＋"
        Me.btnPlus3.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.RadioBtnMedium)
        Me.GroupBox2.Controls.Add(Me.RadioBtnSlow)
        Me.GroupBox2.Controls.Add(Me.RadioBtnHigh)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(442, 74)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(135, 111)
        Me.GroupBox2.TabIndex = 246
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "移動の速さ"
        '
        'RadioBtnMedium
        '
        Me.RadioBtnMedium.AutoSize = True
        Me.RadioBtnMedium.Location = New System.Drawing.Point(26, 52)
        Me.RadioBtnMedium.Name = "RadioBtnMedium"
        Me.RadioBtnMedium.Size = New System.Drawing.Size(69, 22)
        Me.RadioBtnMedium.TabIndex = 2
        Me.RadioBtnMedium.TabStop = True
        Me.RadioBtnMedium.Text = "標準"
        Me.RadioBtnMedium.UseVisualStyleBackColor = True
        '
        'RadioBtnSlow
        '
        Me.RadioBtnSlow.AutoSize = True
        Me.RadioBtnSlow.Location = New System.Drawing.Point(26, 79)
        Me.RadioBtnSlow.Name = "RadioBtnSlow"
        Me.RadioBtnSlow.Size = New System.Drawing.Size(60, 22)
        Me.RadioBtnSlow.TabIndex = 1
        Me.RadioBtnSlow.TabStop = True
        Me.RadioBtnSlow.Text = "遅く"
        Me.RadioBtnSlow.UseVisualStyleBackColor = True
        '
        'RadioBtnHigh
        '
        Me.RadioBtnHigh.AutoSize = True
        Me.RadioBtnHigh.Location = New System.Drawing.Point(26, 24)
        Me.RadioBtnHigh.Name = "RadioBtnHigh"
        Me.RadioBtnHigh.Size = New System.Drawing.Size(60, 22)
        Me.RadioBtnHigh.TabIndex = 0
        Me.RadioBtnHigh.TabStop = True
        Me.RadioBtnHigh.Text = "速く"
        Me.RadioBtnHigh.UseVisualStyleBackColor = True
        '
        'FormLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(608, 951)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxLayout)
        Me.Controls.Add(Me.GroupBottomSpace)
        Me.Controls.Add(Me.GroupBoxSpace)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormLayout"
        Me.Text = "符号の配置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PictureBoxImgSection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        CType(Me.pbColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbColor8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSpace.ResumeLayout(False)
        Me.GroupBoxSpace.PerformLayout()
        Me.GroupBottomSpace.ResumeLayout(False)
        Me.GroupBottomSpace.PerformLayout()
        Me.GroupBoxLayout.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents move_up As System.Windows.Forms.Button
    Friend WithEvents move_down As System.Windows.Forms.Button
    Friend WithEvents where_up As System.Windows.Forms.Button
    Friend WithEvents where_down As System.Windows.Forms.Button
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents pbColor2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor12 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor11 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbColor7 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelSectionID As System.Windows.Forms.Label
    Friend WithEvents LabeSectText As System.Windows.Forms.Label
    Friend WithEvents PictureBoxImgSection As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxSpace As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents LabelSpace As System.Windows.Forms.Label
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents PictureBoxScale As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBottomSpace As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlus2 As System.Windows.Forms.Button
    Friend WithEvents btnMinus2 As System.Windows.Forms.Button
    Friend WithEvents LabelBottom As System.Windows.Forms.Label
    Friend WithEvents GroupBoxLayout As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlus3 As System.Windows.Forms.Button
    Friend WithEvents btnMinus3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioBtnSlow As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBtnHigh As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBtnMedium As System.Windows.Forms.RadioButton
End Class
