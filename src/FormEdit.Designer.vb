Partial Class FormEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelEditX = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxKey = New System.Windows.Forms.ComboBox()
        Me.PictureBoxKey = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxShaku8Key = New System.Windows.Forms.ComboBox()
        Me.BtnOtoKenban = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.KindBox1 = New System.Windows.Forms.Button()
        Me.KindBox2 = New System.Windows.Forms.Button()
        Me.KindBox3 = New System.Windows.Forms.Button()
        Me.KindBox4 = New System.Windows.Forms.Button()
        Me.KindBox5 = New System.Windows.Forms.Button()
        Me.KindBox6 = New System.Windows.Forms.Button()
        Me.KindBox7 = New System.Windows.Forms.Button()
        Me.KindBox8 = New System.Windows.Forms.Button()
        Me.KindBox9 = New System.Windows.Forms.Button()
        Me.KindBox10 = New System.Windows.Forms.Button()
        Me.KindBox11 = New System.Windows.Forms.Button()
        Me.KindBox12 = New System.Windows.Forms.Button()
        Me.KindBox13 = New System.Windows.Forms.Button()
        Me.KindBox14 = New System.Windows.Forms.Button()
        Me.KindBox15 = New System.Windows.Forms.Button()
        Me.MarkBox1 = New System.Windows.Forms.PictureBox()
        Me.MarkBox2 = New System.Windows.Forms.PictureBox()
        Me.MarkBox3 = New System.Windows.Forms.PictureBox()
        Me.MarkBox4 = New System.Windows.Forms.PictureBox()
        Me.MarkBox5 = New System.Windows.Forms.PictureBox()
        Me.MarkBox6 = New System.Windows.Forms.PictureBox()
        Me.MarkBox7 = New System.Windows.Forms.PictureBox()
        Me.MarkBox8 = New System.Windows.Forms.PictureBox()
        Me.MarkBox9 = New System.Windows.Forms.PictureBox()
        Me.MarkBox10 = New System.Windows.Forms.PictureBox()
        Me.MarkBox11 = New System.Windows.Forms.PictureBox()
        Me.MarkBox12 = New System.Windows.Forms.PictureBox()
        Me.MarkBox13 = New System.Windows.Forms.PictureBox()
        Me.MarkBox14 = New System.Windows.Forms.PictureBox()
        Me.MarkBox15 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EditBox1 = New System.Windows.Forms.PictureBox()
        Me.EditBox2 = New System.Windows.Forms.PictureBox()
        Me.EditBox3 = New System.Windows.Forms.PictureBox()
        Me.EditBox4 = New System.Windows.Forms.PictureBox()
        Me.EditBox5 = New System.Windows.Forms.PictureBox()
        Me.EditBox6 = New System.Windows.Forms.PictureBox()
        Me.EditBox7 = New System.Windows.Forms.PictureBox()
        Me.EditBox8 = New System.Windows.Forms.PictureBox()
        Me.EditBox9 = New System.Windows.Forms.PictureBox()
        Me.EditBox10 = New System.Windows.Forms.PictureBox()
        Me.EditBox11 = New System.Windows.Forms.PictureBox()
        Me.EditBox12 = New System.Windows.Forms.PictureBox()
        Me.EditBox13 = New System.Windows.Forms.PictureBox()
        Me.EditBox14 = New System.Windows.Forms.PictureBox()
        Me.EditBox15 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar1 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar2 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar3 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar4 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar5 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar6 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar7 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar8 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar9 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar10 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar11 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar12 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar13 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar14 = New System.Windows.Forms.PictureBox()
        Me.pbEditBar15 = New System.Windows.Forms.PictureBox()
        Me.ShowBox1 = New System.Windows.Forms.PictureBox()
        Me.ShowBox2 = New System.Windows.Forms.PictureBox()
        Me.ShowBox3 = New System.Windows.Forms.PictureBox()
        Me.ShowBox4 = New System.Windows.Forms.PictureBox()
        Me.ShowBox5 = New System.Windows.Forms.PictureBox()
        Me.ShowBox6 = New System.Windows.Forms.PictureBox()
        Me.ShowBox7 = New System.Windows.Forms.PictureBox()
        Me.ShowBox8 = New System.Windows.Forms.PictureBox()
        Me.ShowBox9 = New System.Windows.Forms.PictureBox()
        Me.ShowBox10 = New System.Windows.Forms.PictureBox()
        Me.ShowBox11 = New System.Windows.Forms.PictureBox()
        Me.ShowBox12 = New System.Windows.Forms.PictureBox()
        Me.ShowBox13 = New System.Windows.Forms.PictureBox()
        Me.ShowBox14 = New System.Windows.Forms.PictureBox()
        Me.ShowBox15 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.pbGosenFig = New System.Windows.Forms.PictureBox()
        Me.pBox1 = New System.Windows.Forms.PictureBox()
        Me.pBox2 = New System.Windows.Forms.PictureBox()
        Me.pBox3 = New System.Windows.Forms.PictureBox()
        Me.pBox4 = New System.Windows.Forms.PictureBox()
        Me.pBox5 = New System.Windows.Forms.PictureBox()
        Me.pBox6 = New System.Windows.Forms.PictureBox()
        Me.pBox7 = New System.Windows.Forms.PictureBox()
        Me.pBox8 = New System.Windows.Forms.PictureBox()
        Me.pBox9 = New System.Windows.Forms.PictureBox()
        Me.pBox10 = New System.Windows.Forms.PictureBox()
        Me.pBox11 = New System.Windows.Forms.PictureBox()
        Me.pBox12 = New System.Windows.Forms.PictureBox()
        Me.pBox13 = New System.Windows.Forms.PictureBox()
        Me.pBox14 = New System.Windows.Forms.PictureBox()
        Me.pBox15 = New System.Windows.Forms.PictureBox()
        Me.pBox16 = New System.Windows.Forms.PictureBox()
        Me.pBox17 = New System.Windows.Forms.PictureBox()
        Me.pBox18 = New System.Windows.Forms.PictureBox()
        Me.pBox19 = New System.Windows.Forms.PictureBox()
        Me.pBox20 = New System.Windows.Forms.PictureBox()
        Me.pBox21 = New System.Windows.Forms.PictureBox()
        Me.pBox22 = New System.Windows.Forms.PictureBox()
        Me.pBox23 = New System.Windows.Forms.PictureBox()
        Me.pBox24 = New System.Windows.Forms.PictureBox()
        Me.pBox25 = New System.Windows.Forms.PictureBox()
        Me.pBox26 = New System.Windows.Forms.PictureBox()
        Me.pBox27 = New System.Windows.Forms.PictureBox()
        Me.pBox28 = New System.Windows.Forms.PictureBox()
        Me.pBox29 = New System.Windows.Forms.PictureBox()
        Me.pBox30 = New System.Windows.Forms.PictureBox()
        Me.pBox31 = New System.Windows.Forms.PictureBox()
        Me.pBox32 = New System.Windows.Forms.PictureBox()
        Me.pBox33 = New System.Windows.Forms.PictureBox()
        Me.pBox34 = New System.Windows.Forms.PictureBox()
        Me.pBox35 = New System.Windows.Forms.PictureBox()
        Me.pBox36 = New System.Windows.Forms.PictureBox()
        Me.pBox37 = New System.Windows.Forms.PictureBox()
        Me.pBox38 = New System.Windows.Forms.PictureBox()
        Me.pBox39 = New System.Windows.Forms.PictureBox()
        Me.pBox40 = New System.Windows.Forms.PictureBox()
        Me.pBox41 = New System.Windows.Forms.PictureBox()
        Me.pBox42 = New System.Windows.Forms.PictureBox()
        Me.pBox43 = New System.Windows.Forms.PictureBox()
        Me.pBox44 = New System.Windows.Forms.PictureBox()
        Me.pBox45 = New System.Windows.Forms.PictureBox()
        Me.pBox46 = New System.Windows.Forms.PictureBox()
        Me.pBox47 = New System.Windows.Forms.PictureBox()
        Me.pBox48 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.pBox50 = New System.Windows.Forms.PictureBox()
        Me.pBox51 = New System.Windows.Forms.PictureBox()
        Me.pBox52 = New System.Windows.Forms.PictureBox()
        Me.pBox53 = New System.Windows.Forms.PictureBox()
        Me.pBox54 = New System.Windows.Forms.PictureBox()
        Me.pBox55 = New System.Windows.Forms.PictureBox()
        Me.pBox56 = New System.Windows.Forms.PictureBox()
        Me.pBox57 = New System.Windows.Forms.PictureBox()
        Me.pBox58 = New System.Windows.Forms.PictureBox()
        Me.pBox59 = New System.Windows.Forms.PictureBox()
        Me.pBox60 = New System.Windows.Forms.PictureBox()
        Me.pBox61 = New System.Windows.Forms.PictureBox()
        Me.pBox62 = New System.Windows.Forms.PictureBox()
        Me.pBox63 = New System.Windows.Forms.PictureBox()
        Me.pBox64 = New System.Windows.Forms.PictureBox()
        Me.pBox65 = New System.Windows.Forms.PictureBox()
        Me.pBox66 = New System.Windows.Forms.PictureBox()
        Me.pBox67 = New System.Windows.Forms.PictureBox()
        Me.pBox68 = New System.Windows.Forms.PictureBox()
        Me.pBox69 = New System.Windows.Forms.PictureBox()
        Me.pBox70 = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialogCsv = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialogCsv = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.PictureBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Location = New System.Drawing.Point(4, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(456, 48)
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.ForeColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(6, 7)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 34)
        Me.btnSave.Text = "OK"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.Location = New System.Drawing.Point(102, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 34)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Controls.Add(Me.Label1)
        Me.PictureBox3.Controls.Add(Me.LabelEditX)
        Me.PictureBox3.Location = New System.Drawing.Point(200, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(250, 42)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.Text = "小節番号"
        '
        'LabelEditX
        '
        Me.LabelEditX.AutoSize = True
        Me.LabelEditX.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelEditX.ForeColor = System.Drawing.Color.Blue
        Me.LabelEditX.Location = New System.Drawing.Point(100, 9)
        Me.LabelEditX.Name = "LabelEditX"
        Me.LabelEditX.Size = New System.Drawing.Size(22, 24)
        Me.LabelEditX.Text = "1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ComboBoxKey)
        Me.GroupBox2.Controls.Add(Me.PictureBoxKey)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBoxShaku8Key)
        Me.GroupBox2.Controls.Add(Me.BtnOtoKenban)
        Me.GroupBox2.Location = New System.Drawing.Point(464, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 50)
        Me.GroupBox2.Text = "キー"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 15)
        Me.Label6.Text = "曲のキー"
        '
        'ComboBoxKey
        '
        Me.ComboBoxKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKey.Location = New System.Drawing.Point(68, 19)
        Me.ComboBoxKey.Name = "ComboBoxKey"
        Me.ComboBoxKey.Size = New System.Drawing.Size(60, 23)
        '
        'PictureBoxKey
        '
        Me.PictureBoxKey.BackColor = System.Drawing.Color.White
        Me.PictureBoxKey.Location = New System.Drawing.Point(134, 13)
        Me.PictureBoxKey.Name = "PictureBoxKey"
        Me.PictureBoxKey.Size = New System.Drawing.Size(52, 33)
        Me.PictureBoxKey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(194, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 15)
        Me.Label4.Text = "尺八"
        '
        'ComboBoxShaku8Key
        '
        Me.ComboBoxShaku8Key.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShaku8Key.Location = New System.Drawing.Point(234, 19)
        Me.ComboBoxShaku8Key.Name = "ComboBoxShaku8Key"
        Me.ComboBoxShaku8Key.Size = New System.Drawing.Size(56, 23)
        '
        'BtnOtoKenban
        '
        Me.BtnOtoKenban.BackColor = System.Drawing.Color.Red
        Me.BtnOtoKenban.Location = New System.Drawing.Point(298, 15)
        Me.BtnOtoKenban.Name = "BtnOtoKenban"
        Me.BtnOtoKenban.Size = New System.Drawing.Size(110, 29)
        Me.BtnOtoKenban.Text = "五線と鍵盤の線"
        Me.BtnOtoKenban.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.KindBox1)
        Me.GroupBox9.Controls.Add(Me.KindBox2)
        Me.GroupBox9.Controls.Add(Me.KindBox3)
        Me.GroupBox9.Controls.Add(Me.KindBox4)
        Me.GroupBox9.Controls.Add(Me.KindBox5)
        Me.GroupBox9.Controls.Add(Me.KindBox6)
        Me.GroupBox9.Controls.Add(Me.KindBox7)
        Me.GroupBox9.Controls.Add(Me.KindBox8)
        Me.GroupBox9.Controls.Add(Me.KindBox9)
        Me.GroupBox9.Controls.Add(Me.KindBox10)
        Me.GroupBox9.Controls.Add(Me.KindBox11)
        Me.GroupBox9.Controls.Add(Me.KindBox12)
        Me.GroupBox9.Controls.Add(Me.KindBox13)
        Me.GroupBox9.Controls.Add(Me.KindBox14)
        Me.GroupBox9.Controls.Add(Me.KindBox15)
        Me.GroupBox9.Controls.Add(Me.MarkBox1)
        Me.GroupBox9.Controls.Add(Me.MarkBox2)
        Me.GroupBox9.Controls.Add(Me.MarkBox3)
        Me.GroupBox9.Controls.Add(Me.MarkBox4)
        Me.GroupBox9.Controls.Add(Me.MarkBox5)
        Me.GroupBox9.Controls.Add(Me.MarkBox6)
        Me.GroupBox9.Controls.Add(Me.MarkBox7)
        Me.GroupBox9.Controls.Add(Me.MarkBox8)
        Me.GroupBox9.Controls.Add(Me.MarkBox9)
        Me.GroupBox9.Controls.Add(Me.MarkBox10)
        Me.GroupBox9.Controls.Add(Me.MarkBox11)
        Me.GroupBox9.Controls.Add(Me.MarkBox12)
        Me.GroupBox9.Controls.Add(Me.MarkBox13)
        Me.GroupBox9.Controls.Add(Me.MarkBox14)
        Me.GroupBox9.Controls.Add(Me.MarkBox15)
        Me.GroupBox9.Location = New System.Drawing.Point(4, 52)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(876, 106)
        Me.GroupBox9.Text = "符号の種類と符号"
        '
        'KindBox1
        '
        Me.KindBox1.Location = New System.Drawing.Point(8, 16)
        Me.KindBox1.Name = "KindBox1"
        Me.KindBox1.Size = New System.Drawing.Size(55, 26)
        Me.KindBox1.Text = "1音"
        '
        'KindBox2
        '
        Me.KindBox2.Location = New System.Drawing.Point(65, 16)
        Me.KindBox2.Name = "KindBox2"
        Me.KindBox2.Size = New System.Drawing.Size(55, 26)
        Me.KindBox2.Text = "2音"
        '
        'KindBox3
        '
        Me.KindBox3.Location = New System.Drawing.Point(122, 16)
        Me.KindBox3.Name = "KindBox3"
        Me.KindBox3.Size = New System.Drawing.Size(55, 26)
        Me.KindBox3.Text = "3音"
        '
        'KindBox4
        '
        Me.KindBox4.Location = New System.Drawing.Point(179, 16)
        Me.KindBox4.Name = "KindBox4"
        Me.KindBox4.Size = New System.Drawing.Size(55, 26)
        Me.KindBox4.Text = "4音"
        '
        'KindBox5
        '
        Me.KindBox5.Location = New System.Drawing.Point(236, 16)
        Me.KindBox5.Name = "KindBox5"
        Me.KindBox5.Size = New System.Drawing.Size(55, 26)
        Me.KindBox5.Text = "5音他"
        '
        'KindBox6
        '
        Me.KindBox6.Location = New System.Drawing.Point(293, 16)
        Me.KindBox6.Name = "KindBox6"
        Me.KindBox6.Size = New System.Drawing.Size(55, 26)
        Me.KindBox6.Text = "特殊"
        '
        'KindBox7
        '
        Me.KindBox7.Location = New System.Drawing.Point(350, 16)
        Me.KindBox7.Name = "KindBox7"
        Me.KindBox7.Size = New System.Drawing.Size(55, 26)
        Me.KindBox7.Text = "特殊連"
        '
        'KindBox8
        '
        Me.KindBox8.Location = New System.Drawing.Point(407, 16)
        Me.KindBox8.Name = "KindBox8"
        Me.KindBox8.Size = New System.Drawing.Size(55, 26)
        Me.KindBox8.Text = "順番"
        '
        'KindBox9
        '
        Me.KindBox9.Location = New System.Drawing.Point(464, 16)
        Me.KindBox9.Name = "KindBox9"
        Me.KindBox9.Size = New System.Drawing.Size(55, 26)
        Me.KindBox9.Text = "休・拍"
        '
        'KindBox10
        '
        Me.KindBox10.Location = New System.Drawing.Point(521, 16)
        Me.KindBox10.Name = "KindBox10"
        Me.KindBox10.Size = New System.Drawing.Size(55, 26)
        Me.KindBox10.Text = "速度"
        '
        'KindBox11
        '
        Me.KindBox11.Location = New System.Drawing.Point(578, 16)
        Me.KindBox11.Name = "KindBox11"
        Me.KindBox11.Size = New System.Drawing.Size(55, 26)
        Me.KindBox11.Text = "奏法"
        '
        'KindBox12
        '
        Me.KindBox12.Location = New System.Drawing.Point(635, 16)
        Me.KindBox12.Name = "KindBox12"
        Me.KindBox12.Size = New System.Drawing.Size(55, 26)
        Me.KindBox12.Text = "記号"
        '
        'KindBox13
        '
        Me.KindBox13.Location = New System.Drawing.Point(692, 16)
        Me.KindBox13.Name = "KindBox13"
        Me.KindBox13.Size = New System.Drawing.Size(55, 26)
        Me.KindBox13.Text = "文字"
        '
        'KindBox14
        '
        Me.KindBox14.Location = New System.Drawing.Point(749, 16)
        Me.KindBox14.Name = "KindBox14"
        Me.KindBox14.Size = New System.Drawing.Size(55, 26)
        Me.KindBox14.Text = "速度語"
        '
        'KindBox15
        '
        Me.KindBox15.Location = New System.Drawing.Point(806, 16)
        Me.KindBox15.Name = "KindBox15"
        Me.KindBox15.Size = New System.Drawing.Size(55, 26)
        Me.KindBox15.Text = "挿入削除"
        '
        'MarkBox1
        '
        Me.MarkBox1.BackColor = System.Drawing.Color.White
        Me.MarkBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox1.Location = New System.Drawing.Point(9, 46)
        Me.MarkBox1.Name = "MarkBox1"
        Me.MarkBox1.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox2
        '
        Me.MarkBox2.BackColor = System.Drawing.Color.White
        Me.MarkBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox2.Location = New System.Drawing.Point(66, 46)
        Me.MarkBox2.Name = "MarkBox2"
        Me.MarkBox2.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox3
        '
        Me.MarkBox3.BackColor = System.Drawing.Color.White
        Me.MarkBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox3.Location = New System.Drawing.Point(123, 46)
        Me.MarkBox3.Name = "MarkBox3"
        Me.MarkBox3.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox4
        '
        Me.MarkBox4.BackColor = System.Drawing.Color.White
        Me.MarkBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox4.Location = New System.Drawing.Point(180, 46)
        Me.MarkBox4.Name = "MarkBox4"
        Me.MarkBox4.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox5
        '
        Me.MarkBox5.BackColor = System.Drawing.Color.White
        Me.MarkBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox5.Location = New System.Drawing.Point(237, 46)
        Me.MarkBox5.Name = "MarkBox5"
        Me.MarkBox5.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox6
        '
        Me.MarkBox6.BackColor = System.Drawing.Color.White
        Me.MarkBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox6.Location = New System.Drawing.Point(294, 46)
        Me.MarkBox6.Name = "MarkBox6"
        Me.MarkBox6.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox7
        '
        Me.MarkBox7.BackColor = System.Drawing.Color.White
        Me.MarkBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox7.Location = New System.Drawing.Point(351, 46)
        Me.MarkBox7.Name = "MarkBox7"
        Me.MarkBox7.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox8
        '
        Me.MarkBox8.BackColor = System.Drawing.Color.White
        Me.MarkBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox8.Location = New System.Drawing.Point(408, 46)
        Me.MarkBox8.Name = "MarkBox8"
        Me.MarkBox8.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox9
        '
        Me.MarkBox9.BackColor = System.Drawing.Color.White
        Me.MarkBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox9.Location = New System.Drawing.Point(465, 46)
        Me.MarkBox9.Name = "MarkBox9"
        Me.MarkBox9.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox10
        '
        Me.MarkBox10.BackColor = System.Drawing.Color.White
        Me.MarkBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox10.Location = New System.Drawing.Point(522, 46)
        Me.MarkBox10.Name = "MarkBox10"
        Me.MarkBox10.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox11
        '
        Me.MarkBox11.BackColor = System.Drawing.Color.White
        Me.MarkBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox11.Location = New System.Drawing.Point(579, 46)
        Me.MarkBox11.Name = "MarkBox11"
        Me.MarkBox11.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox12
        '
        Me.MarkBox12.BackColor = System.Drawing.Color.White
        Me.MarkBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox12.Location = New System.Drawing.Point(636, 46)
        Me.MarkBox12.Name = "MarkBox12"
        Me.MarkBox12.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox13
        '
        Me.MarkBox13.BackColor = System.Drawing.Color.White
        Me.MarkBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox13.Location = New System.Drawing.Point(693, 46)
        Me.MarkBox13.Name = "MarkBox13"
        Me.MarkBox13.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox14
        '
        Me.MarkBox14.BackColor = System.Drawing.Color.White
        Me.MarkBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox14.Location = New System.Drawing.Point(750, 46)
        Me.MarkBox14.Name = "MarkBox14"
        Me.MarkBox14.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'MarkBox15
        '
        Me.MarkBox15.BackColor = System.Drawing.Color.White
        Me.MarkBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkBox15.Location = New System.Drawing.Point(807, 46)
        Me.MarkBox15.Name = "MarkBox15"
        Me.MarkBox15.Size = New System.Drawing.Size(52, 52)
        Me.MarkBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.EditBox1)
        Me.Panel2.Controls.Add(Me.EditBox2)
        Me.Panel2.Controls.Add(Me.EditBox3)
        Me.Panel2.Controls.Add(Me.EditBox4)
        Me.Panel2.Controls.Add(Me.EditBox5)
        Me.Panel2.Controls.Add(Me.EditBox6)
        Me.Panel2.Controls.Add(Me.EditBox7)
        Me.Panel2.Controls.Add(Me.EditBox8)
        Me.Panel2.Controls.Add(Me.EditBox9)
        Me.Panel2.Controls.Add(Me.EditBox10)
        Me.Panel2.Controls.Add(Me.EditBox11)
        Me.Panel2.Controls.Add(Me.EditBox12)
        Me.Panel2.Controls.Add(Me.EditBox13)
        Me.Panel2.Controls.Add(Me.EditBox14)
        Me.Panel2.Controls.Add(Me.EditBox15)
        Me.Panel2.Controls.Add(Me.pbEditBar1)
        Me.Panel2.Controls.Add(Me.pbEditBar2)
        Me.Panel2.Controls.Add(Me.pbEditBar3)
        Me.Panel2.Controls.Add(Me.pbEditBar4)
        Me.Panel2.Controls.Add(Me.pbEditBar5)
        Me.Panel2.Controls.Add(Me.pbEditBar6)
        Me.Panel2.Controls.Add(Me.pbEditBar7)
        Me.Panel2.Controls.Add(Me.pbEditBar8)
        Me.Panel2.Controls.Add(Me.pbEditBar9)
        Me.Panel2.Controls.Add(Me.pbEditBar10)
        Me.Panel2.Controls.Add(Me.pbEditBar11)
        Me.Panel2.Controls.Add(Me.pbEditBar12)
        Me.Panel2.Controls.Add(Me.pbEditBar13)
        Me.Panel2.Controls.Add(Me.pbEditBar14)
        Me.Panel2.Controls.Add(Me.pbEditBar15)
        Me.Panel2.Controls.Add(Me.ShowBox1)
        Me.Panel2.Controls.Add(Me.ShowBox2)
        Me.Panel2.Controls.Add(Me.ShowBox3)
        Me.Panel2.Controls.Add(Me.ShowBox4)
        Me.Panel2.Controls.Add(Me.ShowBox5)
        Me.Panel2.Controls.Add(Me.ShowBox6)
        Me.Panel2.Controls.Add(Me.ShowBox7)
        Me.Panel2.Controls.Add(Me.ShowBox8)
        Me.Panel2.Controls.Add(Me.ShowBox9)
        Me.Panel2.Controls.Add(Me.ShowBox10)
        Me.Panel2.Controls.Add(Me.ShowBox11)
        Me.Panel2.Controls.Add(Me.ShowBox12)
        Me.Panel2.Controls.Add(Me.ShowBox13)
        Me.Panel2.Controls.Add(Me.ShowBox14)
        Me.Panel2.Controls.Add(Me.ShowBox15)
        Me.Panel2.Location = New System.Drawing.Point(4, 160)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(876, 300)
        '
        'EditBox1
        '
        Me.EditBox1.BackColor = System.Drawing.Color.White
        Me.EditBox1.Location = New System.Drawing.Point(4, 4)
        Me.EditBox1.Name = "EditBox1"
        Me.EditBox1.Size = New System.Drawing.Size(70, 40)
        Me.EditBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox2
        '
        Me.EditBox2.BackColor = System.Drawing.Color.White
        Me.EditBox2.Location = New System.Drawing.Point(78, 4)
        Me.EditBox2.Name = "EditBox2"
        Me.EditBox2.Size = New System.Drawing.Size(70, 40)
        Me.EditBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox3
        '
        Me.EditBox3.BackColor = System.Drawing.Color.White
        Me.EditBox3.Location = New System.Drawing.Point(152, 4)
        Me.EditBox3.Name = "EditBox3"
        Me.EditBox3.Size = New System.Drawing.Size(70, 40)
        Me.EditBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox4
        '
        Me.EditBox4.BackColor = System.Drawing.Color.White
        Me.EditBox4.Location = New System.Drawing.Point(226, 4)
        Me.EditBox4.Name = "EditBox4"
        Me.EditBox4.Size = New System.Drawing.Size(70, 40)
        Me.EditBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox5
        '
        Me.EditBox5.BackColor = System.Drawing.Color.White
        Me.EditBox5.Location = New System.Drawing.Point(300, 4)
        Me.EditBox5.Name = "EditBox5"
        Me.EditBox5.Size = New System.Drawing.Size(70, 40)
        Me.EditBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox6
        '
        Me.EditBox6.BackColor = System.Drawing.Color.White
        Me.EditBox6.Location = New System.Drawing.Point(374, 4)
        Me.EditBox6.Name = "EditBox6"
        Me.EditBox6.Size = New System.Drawing.Size(70, 40)
        Me.EditBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox7
        '
        Me.EditBox7.BackColor = System.Drawing.Color.White
        Me.EditBox7.Location = New System.Drawing.Point(448, 4)
        Me.EditBox7.Name = "EditBox7"
        Me.EditBox7.Size = New System.Drawing.Size(70, 40)
        Me.EditBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox8
        '
        Me.EditBox8.BackColor = System.Drawing.Color.White
        Me.EditBox8.Location = New System.Drawing.Point(522, 4)
        Me.EditBox8.Name = "EditBox8"
        Me.EditBox8.Size = New System.Drawing.Size(70, 40)
        Me.EditBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox9
        '
        Me.EditBox9.BackColor = System.Drawing.Color.White
        Me.EditBox9.Location = New System.Drawing.Point(596, 4)
        Me.EditBox9.Name = "EditBox9"
        Me.EditBox9.Size = New System.Drawing.Size(70, 40)
        Me.EditBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox10
        '
        Me.EditBox10.BackColor = System.Drawing.Color.White
        Me.EditBox10.Location = New System.Drawing.Point(670, 4)
        Me.EditBox10.Name = "EditBox10"
        Me.EditBox10.Size = New System.Drawing.Size(70, 40)
        Me.EditBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox11
        '
        Me.EditBox11.BackColor = System.Drawing.Color.White
        Me.EditBox11.Location = New System.Drawing.Point(744, 4)
        Me.EditBox11.Name = "EditBox11"
        Me.EditBox11.Size = New System.Drawing.Size(70, 40)
        Me.EditBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox12
        '
        Me.EditBox12.BackColor = System.Drawing.Color.White
        Me.EditBox12.Location = New System.Drawing.Point(818, 4)
        Me.EditBox12.Name = "EditBox12"
        Me.EditBox12.Size = New System.Drawing.Size(70, 40)
        Me.EditBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox13
        '
        Me.EditBox13.BackColor = System.Drawing.Color.White
        Me.EditBox13.Location = New System.Drawing.Point(892, 4)
        Me.EditBox13.Name = "EditBox13"
        Me.EditBox13.Size = New System.Drawing.Size(70, 40)
        Me.EditBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox14
        '
        Me.EditBox14.BackColor = System.Drawing.Color.White
        Me.EditBox14.Location = New System.Drawing.Point(966, 4)
        Me.EditBox14.Name = "EditBox14"
        Me.EditBox14.Size = New System.Drawing.Size(70, 40)
        Me.EditBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'EditBox15
        '
        Me.EditBox15.BackColor = System.Drawing.Color.White
        Me.EditBox15.Location = New System.Drawing.Point(1040, 4)
        Me.EditBox15.Name = "EditBox15"
        Me.EditBox15.Size = New System.Drawing.Size(70, 40)
        Me.EditBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'pbEditBar1
        '
        Me.pbEditBar1.BackColor = System.Drawing.Color.Red
        Me.pbEditBar1.Location = New System.Drawing.Point(4, 46)
        Me.pbEditBar1.Name = "pbEditBar1"
        Me.pbEditBar1.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar2
        '
        Me.pbEditBar2.BackColor = System.Drawing.Color.White
        Me.pbEditBar2.Location = New System.Drawing.Point(78, 46)
        Me.pbEditBar2.Name = "pbEditBar2"
        Me.pbEditBar2.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar3
        '
        Me.pbEditBar3.BackColor = System.Drawing.Color.White
        Me.pbEditBar3.Location = New System.Drawing.Point(152, 46)
        Me.pbEditBar3.Name = "pbEditBar3"
        Me.pbEditBar3.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar4
        '
        Me.pbEditBar4.BackColor = System.Drawing.Color.White
        Me.pbEditBar4.Location = New System.Drawing.Point(226, 46)
        Me.pbEditBar4.Name = "pbEditBar4"
        Me.pbEditBar4.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar5
        '
        Me.pbEditBar5.BackColor = System.Drawing.Color.White
        Me.pbEditBar5.Location = New System.Drawing.Point(300, 46)
        Me.pbEditBar5.Name = "pbEditBar5"
        Me.pbEditBar5.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar6
        '
        Me.pbEditBar6.BackColor = System.Drawing.Color.White
        Me.pbEditBar6.Location = New System.Drawing.Point(374, 46)
        Me.pbEditBar6.Name = "pbEditBar6"
        Me.pbEditBar6.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar7
        '
        Me.pbEditBar7.BackColor = System.Drawing.Color.White
        Me.pbEditBar7.Location = New System.Drawing.Point(448, 46)
        Me.pbEditBar7.Name = "pbEditBar7"
        Me.pbEditBar7.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar8
        '
        Me.pbEditBar8.BackColor = System.Drawing.Color.White
        Me.pbEditBar8.Location = New System.Drawing.Point(522, 46)
        Me.pbEditBar8.Name = "pbEditBar8"
        Me.pbEditBar8.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar9
        '
        Me.pbEditBar9.BackColor = System.Drawing.Color.White
        Me.pbEditBar9.Location = New System.Drawing.Point(596, 46)
        Me.pbEditBar9.Name = "pbEditBar9"
        Me.pbEditBar9.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar10
        '
        Me.pbEditBar10.BackColor = System.Drawing.Color.White
        Me.pbEditBar10.Location = New System.Drawing.Point(670, 46)
        Me.pbEditBar10.Name = "pbEditBar10"
        Me.pbEditBar10.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar11
        '
        Me.pbEditBar11.BackColor = System.Drawing.Color.White
        Me.pbEditBar11.Location = New System.Drawing.Point(744, 46)
        Me.pbEditBar11.Name = "pbEditBar11"
        Me.pbEditBar11.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar12
        '
        Me.pbEditBar12.BackColor = System.Drawing.Color.White
        Me.pbEditBar12.Location = New System.Drawing.Point(818, 46)
        Me.pbEditBar12.Name = "pbEditBar12"
        Me.pbEditBar12.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar13
        '
        Me.pbEditBar13.BackColor = System.Drawing.Color.White
        Me.pbEditBar13.Location = New System.Drawing.Point(892, 46)
        Me.pbEditBar13.Name = "pbEditBar13"
        Me.pbEditBar13.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar14
        '
        Me.pbEditBar14.BackColor = System.Drawing.Color.White
        Me.pbEditBar14.Location = New System.Drawing.Point(966, 46)
        Me.pbEditBar14.Name = "pbEditBar14"
        Me.pbEditBar14.Size = New System.Drawing.Size(70, 6)
        '
        'pbEditBar15
        '
        Me.pbEditBar15.BackColor = System.Drawing.Color.White
        Me.pbEditBar15.Location = New System.Drawing.Point(1040, 46)
        Me.pbEditBar15.Name = "pbEditBar15"
        Me.pbEditBar15.Size = New System.Drawing.Size(70, 6)
        '
        'ShowBox1
        '
        Me.ShowBox1.BackColor = System.Drawing.Color.White
        Me.ShowBox1.Location = New System.Drawing.Point(4, 54)
        Me.ShowBox1.Name = "ShowBox1"
        Me.ShowBox1.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox2
        '
        Me.ShowBox2.BackColor = System.Drawing.Color.White
        Me.ShowBox2.Location = New System.Drawing.Point(78, 54)
        Me.ShowBox2.Name = "ShowBox2"
        Me.ShowBox2.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox3
        '
        Me.ShowBox3.BackColor = System.Drawing.Color.White
        Me.ShowBox3.Location = New System.Drawing.Point(152, 54)
        Me.ShowBox3.Name = "ShowBox3"
        Me.ShowBox3.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox4
        '
        Me.ShowBox4.BackColor = System.Drawing.Color.White
        Me.ShowBox4.Location = New System.Drawing.Point(226, 54)
        Me.ShowBox4.Name = "ShowBox4"
        Me.ShowBox4.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox5
        '
        Me.ShowBox5.BackColor = System.Drawing.Color.White
        Me.ShowBox5.Location = New System.Drawing.Point(300, 54)
        Me.ShowBox5.Name = "ShowBox5"
        Me.ShowBox5.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox6
        '
        Me.ShowBox6.BackColor = System.Drawing.Color.White
        Me.ShowBox6.Location = New System.Drawing.Point(374, 54)
        Me.ShowBox6.Name = "ShowBox6"
        Me.ShowBox6.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox7
        '
        Me.ShowBox7.BackColor = System.Drawing.Color.White
        Me.ShowBox7.Location = New System.Drawing.Point(448, 54)
        Me.ShowBox7.Name = "ShowBox7"
        Me.ShowBox7.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox8
        '
        Me.ShowBox8.BackColor = System.Drawing.Color.White
        Me.ShowBox8.Location = New System.Drawing.Point(522, 54)
        Me.ShowBox8.Name = "ShowBox8"
        Me.ShowBox8.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox9
        '
        Me.ShowBox9.BackColor = System.Drawing.Color.White
        Me.ShowBox9.Location = New System.Drawing.Point(596, 54)
        Me.ShowBox9.Name = "ShowBox9"
        Me.ShowBox9.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox10
        '
        Me.ShowBox10.BackColor = System.Drawing.Color.White
        Me.ShowBox10.Location = New System.Drawing.Point(670, 54)
        Me.ShowBox10.Name = "ShowBox10"
        Me.ShowBox10.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox11
        '
        Me.ShowBox11.BackColor = System.Drawing.Color.White
        Me.ShowBox11.Location = New System.Drawing.Point(744, 54)
        Me.ShowBox11.Name = "ShowBox11"
        Me.ShowBox11.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox12
        '
        Me.ShowBox12.BackColor = System.Drawing.Color.White
        Me.ShowBox12.Location = New System.Drawing.Point(818, 54)
        Me.ShowBox12.Name = "ShowBox12"
        Me.ShowBox12.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox13
        '
        Me.ShowBox13.BackColor = System.Drawing.Color.White
        Me.ShowBox13.Location = New System.Drawing.Point(892, 54)
        Me.ShowBox13.Name = "ShowBox13"
        Me.ShowBox13.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox14
        '
        Me.ShowBox14.BackColor = System.Drawing.Color.White
        Me.ShowBox14.Location = New System.Drawing.Point(966, 54)
        Me.ShowBox14.Name = "ShowBox14"
        Me.ShowBox14.Size = New System.Drawing.Size(70, 226)
        '
        'ShowBox15
        '
        Me.ShowBox15.BackColor = System.Drawing.Color.White
        Me.ShowBox15.Location = New System.Drawing.Point(1040, 54)
        Me.ShowBox15.Name = "ShowBox15"
        Me.ShowBox15.Size = New System.Drawing.Size(70, 226)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.pbGosenFig)
        Me.GroupBox5.Controls.Add(Me.pBox1)
        Me.GroupBox5.Controls.Add(Me.pBox2)
        Me.GroupBox5.Controls.Add(Me.pBox3)
        Me.GroupBox5.Controls.Add(Me.pBox4)
        Me.GroupBox5.Controls.Add(Me.pBox5)
        Me.GroupBox5.Controls.Add(Me.pBox6)
        Me.GroupBox5.Controls.Add(Me.pBox7)
        Me.GroupBox5.Controls.Add(Me.pBox8)
        Me.GroupBox5.Controls.Add(Me.pBox9)
        Me.GroupBox5.Controls.Add(Me.pBox10)
        Me.GroupBox5.Controls.Add(Me.pBox11)
        Me.GroupBox5.Controls.Add(Me.pBox12)
        Me.GroupBox5.Controls.Add(Me.pBox13)
        Me.GroupBox5.Controls.Add(Me.pBox14)
        Me.GroupBox5.Controls.Add(Me.pBox15)
        Me.GroupBox5.Controls.Add(Me.pBox16)
        Me.GroupBox5.Controls.Add(Me.pBox17)
        Me.GroupBox5.Controls.Add(Me.pBox18)
        Me.GroupBox5.Controls.Add(Me.pBox19)
        Me.GroupBox5.Controls.Add(Me.pBox20)
        Me.GroupBox5.Controls.Add(Me.pBox21)
        Me.GroupBox5.Controls.Add(Me.pBox22)
        Me.GroupBox5.Controls.Add(Me.pBox23)
        Me.GroupBox5.Controls.Add(Me.pBox24)
        Me.GroupBox5.Controls.Add(Me.pBox25)
        Me.GroupBox5.Controls.Add(Me.pBox26)
        Me.GroupBox5.Controls.Add(Me.pBox27)
        Me.GroupBox5.Controls.Add(Me.pBox28)
        Me.GroupBox5.Controls.Add(Me.pBox29)
        Me.GroupBox5.Controls.Add(Me.pBox30)
        Me.GroupBox5.Controls.Add(Me.pBox31)
        Me.GroupBox5.Controls.Add(Me.pBox32)
        Me.GroupBox5.Controls.Add(Me.pBox33)
        Me.GroupBox5.Controls.Add(Me.pBox34)
        Me.GroupBox5.Controls.Add(Me.pBox35)
        Me.GroupBox5.Controls.Add(Me.pBox36)
        Me.GroupBox5.Controls.Add(Me.pBox37)
        Me.GroupBox5.Controls.Add(Me.pBox38)
        Me.GroupBox5.Controls.Add(Me.pBox39)
        Me.GroupBox5.Controls.Add(Me.pBox40)
        Me.GroupBox5.Controls.Add(Me.pBox41)
        Me.GroupBox5.Controls.Add(Me.pBox42)
        Me.GroupBox5.Controls.Add(Me.pBox43)
        Me.GroupBox5.Controls.Add(Me.pBox44)
        Me.GroupBox5.Controls.Add(Me.pBox45)
        Me.GroupBox5.Controls.Add(Me.pBox46)
        Me.GroupBox5.Controls.Add(Me.pBox47)
        Me.GroupBox5.Controls.Add(Me.pBox48)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 462)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(876, 232)
        Me.GroupBox5.Text = "鍵盤"
        '
        'pbGosenFig
        '
        Me.pbGosenFig.BackColor = System.Drawing.Color.White
        Me.pbGosenFig.Location = New System.Drawing.Point(18, 16)
        Me.pbGosenFig.Name = "pbGosenFig"
        Me.pbGosenFig.Size = New System.Drawing.Size(840, 120)
        '
        'pBox1
        '
        Me.pBox1.Location = New System.Drawing.Point(18, 180)
        Me.pBox1.Name = "pBox1"
        Me.pBox1.Size = New System.Drawing.Size(29, 46)
        '
        'pBox2
        '
        Me.pBox2.Location = New System.Drawing.Point(34, 136)
        Me.pBox2.Name = "pBox2"
        Me.pBox2.Size = New System.Drawing.Size(28, 44)
        '
        'pBox3
        '
        Me.pBox3.Location = New System.Drawing.Point(48, 180)
        Me.pBox3.Name = "pBox3"
        Me.pBox3.Size = New System.Drawing.Size(29, 46)
        '
        'pBox4
        '
        Me.pBox4.Location = New System.Drawing.Point(64, 136)
        Me.pBox4.Name = "pBox4"
        Me.pBox4.Size = New System.Drawing.Size(28, 44)
        '
        'pBox5
        '
        Me.pBox5.Location = New System.Drawing.Point(78, 180)
        Me.pBox5.Name = "pBox5"
        Me.pBox5.Size = New System.Drawing.Size(29, 46)
        '
        'pBox6
        '
        Me.pBox6.Location = New System.Drawing.Point(108, 180)
        Me.pBox6.Name = "pBox6"
        Me.pBox6.Size = New System.Drawing.Size(29, 46)
        '
        'pBox7
        '
        Me.pBox7.Location = New System.Drawing.Point(124, 136)
        Me.pBox7.Name = "pBox7"
        Me.pBox7.Size = New System.Drawing.Size(28, 44)
        '
        'pBox8
        '
        Me.pBox8.Location = New System.Drawing.Point(138, 180)
        Me.pBox8.Name = "pBox8"
        Me.pBox8.Size = New System.Drawing.Size(29, 46)
        '
        'pBox9
        '
        Me.pBox9.Location = New System.Drawing.Point(154, 136)
        Me.pBox9.Name = "pBox9"
        Me.pBox9.Size = New System.Drawing.Size(28, 44)
        '
        'pBox10
        '
        Me.pBox10.Location = New System.Drawing.Point(168, 180)
        Me.pBox10.Name = "pBox10"
        Me.pBox10.Size = New System.Drawing.Size(29, 46)
        '
        'pBox11
        '
        Me.pBox11.Location = New System.Drawing.Point(184, 136)
        Me.pBox11.Name = "pBox11"
        Me.pBox11.Size = New System.Drawing.Size(28, 44)
        '
        'pBox12
        '
        Me.pBox12.Location = New System.Drawing.Point(198, 180)
        Me.pBox12.Name = "pBox12"
        Me.pBox12.Size = New System.Drawing.Size(29, 46)
        '
        'pBox13
        '
        Me.pBox13.Location = New System.Drawing.Point(228, 180)
        Me.pBox13.Name = "pBox13"
        Me.pBox13.Size = New System.Drawing.Size(29, 46)
        '
        'pBox14
        '
        Me.pBox14.Location = New System.Drawing.Point(244, 136)
        Me.pBox14.Name = "pBox14"
        Me.pBox14.Size = New System.Drawing.Size(28, 44)
        '
        'pBox15
        '
        Me.pBox15.Location = New System.Drawing.Point(258, 180)
        Me.pBox15.Name = "pBox15"
        Me.pBox15.Size = New System.Drawing.Size(29, 46)
        '
        'pBox16
        '
        Me.pBox16.Location = New System.Drawing.Point(274, 136)
        Me.pBox16.Name = "pBox16"
        Me.pBox16.Size = New System.Drawing.Size(28, 44)
        '
        'pBox17
        '
        Me.pBox17.Location = New System.Drawing.Point(288, 180)
        Me.pBox17.Name = "pBox17"
        Me.pBox17.Size = New System.Drawing.Size(29, 46)
        '
        'pBox18
        '
        Me.pBox18.Location = New System.Drawing.Point(318, 180)
        Me.pBox18.Name = "pBox18"
        Me.pBox18.Size = New System.Drawing.Size(29, 46)
        '
        'pBox19
        '
        Me.pBox19.Location = New System.Drawing.Point(334, 136)
        Me.pBox19.Name = "pBox19"
        Me.pBox19.Size = New System.Drawing.Size(28, 44)
        '
        'pBox20
        '
        Me.pBox20.Location = New System.Drawing.Point(348, 180)
        Me.pBox20.Name = "pBox20"
        Me.pBox20.Size = New System.Drawing.Size(29, 46)
        '
        'pBox21
        '
        Me.pBox21.Location = New System.Drawing.Point(364, 136)
        Me.pBox21.Name = "pBox21"
        Me.pBox21.Size = New System.Drawing.Size(28, 44)
        '
        'pBox22
        '
        Me.pBox22.Location = New System.Drawing.Point(378, 180)
        Me.pBox22.Name = "pBox22"
        Me.pBox22.Size = New System.Drawing.Size(29, 46)
        '
        'pBox23
        '
        Me.pBox23.Location = New System.Drawing.Point(394, 136)
        Me.pBox23.Name = "pBox23"
        Me.pBox23.Size = New System.Drawing.Size(28, 44)
        '
        'pBox24
        '
        Me.pBox24.Location = New System.Drawing.Point(408, 180)
        Me.pBox24.Name = "pBox24"
        Me.pBox24.Size = New System.Drawing.Size(29, 46)
        '
        'pBox25
        '
        Me.pBox25.Location = New System.Drawing.Point(438, 180)
        Me.pBox25.Name = "pBox25"
        Me.pBox25.Size = New System.Drawing.Size(29, 46)
        '
        'pBox26
        '
        Me.pBox26.Location = New System.Drawing.Point(454, 136)
        Me.pBox26.Name = "pBox26"
        Me.pBox26.Size = New System.Drawing.Size(28, 44)
        '
        'pBox27
        '
        Me.pBox27.Location = New System.Drawing.Point(468, 180)
        Me.pBox27.Name = "pBox27"
        Me.pBox27.Size = New System.Drawing.Size(29, 46)
        '
        'pBox28
        '
        Me.pBox28.Location = New System.Drawing.Point(484, 136)
        Me.pBox28.Name = "pBox28"
        Me.pBox28.Size = New System.Drawing.Size(28, 44)
        '
        'pBox29
        '
        Me.pBox29.Location = New System.Drawing.Point(498, 180)
        Me.pBox29.Name = "pBox29"
        Me.pBox29.Size = New System.Drawing.Size(29, 46)
        '
        'pBox30
        '
        Me.pBox30.Location = New System.Drawing.Point(528, 180)
        Me.pBox30.Name = "pBox30"
        Me.pBox30.Size = New System.Drawing.Size(29, 46)
        '
        'pBox31
        '
        Me.pBox31.Location = New System.Drawing.Point(544, 136)
        Me.pBox31.Name = "pBox31"
        Me.pBox31.Size = New System.Drawing.Size(28, 44)
        '
        'pBox32
        '
        Me.pBox32.Location = New System.Drawing.Point(558, 180)
        Me.pBox32.Name = "pBox32"
        Me.pBox32.Size = New System.Drawing.Size(29, 46)
        '
        'pBox33
        '
        Me.pBox33.Location = New System.Drawing.Point(574, 136)
        Me.pBox33.Name = "pBox33"
        Me.pBox33.Size = New System.Drawing.Size(28, 44)
        '
        'pBox34
        '
        Me.pBox34.Location = New System.Drawing.Point(588, 180)
        Me.pBox34.Name = "pBox34"
        Me.pBox34.Size = New System.Drawing.Size(29, 46)
        '
        'pBox35
        '
        Me.pBox35.Location = New System.Drawing.Point(604, 136)
        Me.pBox35.Name = "pBox35"
        Me.pBox35.Size = New System.Drawing.Size(28, 44)
        '
        'pBox36
        '
        Me.pBox36.Location = New System.Drawing.Point(618, 180)
        Me.pBox36.Name = "pBox36"
        Me.pBox36.Size = New System.Drawing.Size(29, 46)
        '
        'pBox37
        '
        Me.pBox37.Location = New System.Drawing.Point(648, 180)
        Me.pBox37.Name = "pBox37"
        Me.pBox37.Size = New System.Drawing.Size(29, 46)
        '
        'pBox38
        '
        Me.pBox38.Location = New System.Drawing.Point(664, 136)
        Me.pBox38.Name = "pBox38"
        Me.pBox38.Size = New System.Drawing.Size(28, 44)
        '
        'pBox39
        '
        Me.pBox39.Location = New System.Drawing.Point(678, 180)
        Me.pBox39.Name = "pBox39"
        Me.pBox39.Size = New System.Drawing.Size(29, 46)
        '
        'pBox40
        '
        Me.pBox40.Location = New System.Drawing.Point(694, 136)
        Me.pBox40.Name = "pBox40"
        Me.pBox40.Size = New System.Drawing.Size(28, 44)
        '
        'pBox41
        '
        Me.pBox41.Location = New System.Drawing.Point(708, 180)
        Me.pBox41.Name = "pBox41"
        Me.pBox41.Size = New System.Drawing.Size(29, 46)
        '
        'pBox42
        '
        Me.pBox42.Location = New System.Drawing.Point(738, 180)
        Me.pBox42.Name = "pBox42"
        Me.pBox42.Size = New System.Drawing.Size(29, 46)
        '
        'pBox43
        '
        Me.pBox43.Location = New System.Drawing.Point(754, 136)
        Me.pBox43.Name = "pBox43"
        Me.pBox43.Size = New System.Drawing.Size(28, 44)
        '
        'pBox44
        '
        Me.pBox44.Location = New System.Drawing.Point(768, 180)
        Me.pBox44.Name = "pBox44"
        Me.pBox44.Size = New System.Drawing.Size(29, 46)
        '
        'pBox45
        '
        Me.pBox45.Location = New System.Drawing.Point(784, 136)
        Me.pBox45.Name = "pBox45"
        Me.pBox45.Size = New System.Drawing.Size(28, 44)
        '
        'pBox46
        '
        Me.pBox46.Location = New System.Drawing.Point(798, 180)
        Me.pBox46.Name = "pBox46"
        Me.pBox46.Size = New System.Drawing.Size(29, 46)
        '
        'pBox47
        '
        Me.pBox47.Location = New System.Drawing.Point(814, 136)
        Me.pBox47.Name = "pBox47"
        Me.pBox47.Size = New System.Drawing.Size(28, 44)
        '
        'pBox48
        '
        Me.pBox48.Location = New System.Drawing.Point(828, 180)
        Me.pBox48.Name = "pBox48"
        Me.pBox48.Size = New System.Drawing.Size(29, 46)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.pBox50)
        Me.GroupBox4.Controls.Add(Me.pBox51)
        Me.GroupBox4.Controls.Add(Me.pBox52)
        Me.GroupBox4.Controls.Add(Me.pBox53)
        Me.GroupBox4.Controls.Add(Me.pBox54)
        Me.GroupBox4.Controls.Add(Me.pBox55)
        Me.GroupBox4.Controls.Add(Me.pBox56)
        Me.GroupBox4.Controls.Add(Me.pBox57)
        Me.GroupBox4.Controls.Add(Me.pBox58)
        Me.GroupBox4.Controls.Add(Me.pBox59)
        Me.GroupBox4.Controls.Add(Me.pBox60)
        Me.GroupBox4.Controls.Add(Me.pBox61)
        Me.GroupBox4.Controls.Add(Me.pBox62)
        Me.GroupBox4.Controls.Add(Me.pBox63)
        Me.GroupBox4.Controls.Add(Me.pBox64)
        Me.GroupBox4.Controls.Add(Me.pBox65)
        Me.GroupBox4.Controls.Add(Me.pBox66)
        Me.GroupBox4.Controls.Add(Me.pBox67)
        Me.GroupBox4.Controls.Add(Me.pBox68)
        Me.GroupBox4.Controls.Add(Me.pBox69)
        Me.GroupBox4.Controls.Add(Me.pBox70)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 696)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(876, 70)
        Me.GroupBox4.Text = "特殊な運指"
        '
        'pBox50
        '
        Me.pBox50.Location = New System.Drawing.Point(18, 16)
        Me.pBox50.Name = "pBox50"
        Me.pBox50.Size = New System.Drawing.Size(38, 48)
        '
        'pBox51
        '
        Me.pBox51.Location = New System.Drawing.Point(58, 16)
        Me.pBox51.Name = "pBox51"
        Me.pBox51.Size = New System.Drawing.Size(38, 48)
        '
        'pBox52
        '
        Me.pBox52.Location = New System.Drawing.Point(98, 16)
        Me.pBox52.Name = "pBox52"
        Me.pBox52.Size = New System.Drawing.Size(38, 48)
        '
        'pBox53
        '
        Me.pBox53.Location = New System.Drawing.Point(138, 16)
        Me.pBox53.Name = "pBox53"
        Me.pBox53.Size = New System.Drawing.Size(38, 48)
        '
        'pBox54
        '
        Me.pBox54.Location = New System.Drawing.Point(178, 16)
        Me.pBox54.Name = "pBox54"
        Me.pBox54.Size = New System.Drawing.Size(38, 48)
        '
        'pBox55
        '
        Me.pBox55.Location = New System.Drawing.Point(218, 16)
        Me.pBox55.Name = "pBox55"
        Me.pBox55.Size = New System.Drawing.Size(38, 48)
        '
        'pBox56
        '
        Me.pBox56.Location = New System.Drawing.Point(258, 16)
        Me.pBox56.Name = "pBox56"
        Me.pBox56.Size = New System.Drawing.Size(38, 48)
        '
        'pBox57
        '
        Me.pBox57.Location = New System.Drawing.Point(298, 16)
        Me.pBox57.Name = "pBox57"
        Me.pBox57.Size = New System.Drawing.Size(38, 48)
        '
        'pBox58
        '
        Me.pBox58.Location = New System.Drawing.Point(338, 16)
        Me.pBox58.Name = "pBox58"
        Me.pBox58.Size = New System.Drawing.Size(38, 48)
        '
        'pBox59
        '
        Me.pBox59.Location = New System.Drawing.Point(378, 16)
        Me.pBox59.Name = "pBox59"
        Me.pBox59.Size = New System.Drawing.Size(38, 48)
        '
        'pBox60
        '
        Me.pBox60.Location = New System.Drawing.Point(418, 16)
        Me.pBox60.Name = "pBox60"
        Me.pBox60.Size = New System.Drawing.Size(38, 48)
        '
        'pBox61
        '
        Me.pBox61.Location = New System.Drawing.Point(458, 16)
        Me.pBox61.Name = "pBox61"
        Me.pBox61.Size = New System.Drawing.Size(38, 48)
        '
        'pBox62
        '
        Me.pBox62.Location = New System.Drawing.Point(498, 16)
        Me.pBox62.Name = "pBox62"
        Me.pBox62.Size = New System.Drawing.Size(38, 48)
        '
        'pBox63
        '
        Me.pBox63.Location = New System.Drawing.Point(538, 16)
        Me.pBox63.Name = "pBox63"
        Me.pBox63.Size = New System.Drawing.Size(38, 48)
        '
        'pBox64
        '
        Me.pBox64.Location = New System.Drawing.Point(578, 16)
        Me.pBox64.Name = "pBox64"
        Me.pBox64.Size = New System.Drawing.Size(38, 48)
        '
        'pBox65
        '
        Me.pBox65.Location = New System.Drawing.Point(618, 16)
        Me.pBox65.Name = "pBox65"
        Me.pBox65.Size = New System.Drawing.Size(38, 48)
        '
        'pBox66
        '
        Me.pBox66.Location = New System.Drawing.Point(658, 16)
        Me.pBox66.Name = "pBox66"
        Me.pBox66.Size = New System.Drawing.Size(38, 48)
        '
        'pBox67
        '
        Me.pBox67.Location = New System.Drawing.Point(698, 16)
        Me.pBox67.Name = "pBox67"
        Me.pBox67.Size = New System.Drawing.Size(38, 48)
        '
        'pBox68
        '
        Me.pBox68.Location = New System.Drawing.Point(738, 16)
        Me.pBox68.Name = "pBox68"
        Me.pBox68.Size = New System.Drawing.Size(38, 48)
        '
        'pBox69
        '
        Me.pBox69.Location = New System.Drawing.Point(778, 16)
        Me.pBox69.Name = "pBox69"
        Me.pBox69.Size = New System.Drawing.Size(38, 48)
        '
        'pBox70
        '
        Me.pBox70.Location = New System.Drawing.Point(818, 16)
        Me.pBox70.Name = "pBox70"
        Me.pBox70.Size = New System.Drawing.Size(38, 48)
        '
        'FormEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(884, 811)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "FormEdit"
        Me.Text = "楽譜の編集"
        Me.Panel1.ResumeLayout(False)
        Me.PictureBox3.ResumeLayout(False)
        Me.PictureBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents MarkBox15 As PictureBox
    Friend WithEvents KindBox15 As Button
    Friend WithEvents MarkBox14 As PictureBox
    Friend WithEvents KindBox14 As Button
    Friend WithEvents KindBox6 As Button
    Friend WithEvents KindBox3 As Button
    Friend WithEvents MarkBox1 As PictureBox
    Friend WithEvents KindBox2 As Button
    Friend WithEvents KindBox5 As Button
    Friend WithEvents KindBox1 As Button
    Friend WithEvents MarkBox13 As PictureBox
    Friend WithEvents KindBox7 As Button
    Friend WithEvents MarkBox12 As PictureBox
    Friend WithEvents KindBox4 As Button
    Friend WithEvents MarkBox11 As PictureBox
    Friend WithEvents MarkBox10 As PictureBox
    Friend WithEvents KindBox13 As Button
    Friend WithEvents MarkBox9 As PictureBox
    Friend WithEvents KindBox12 As Button
    Friend WithEvents MarkBox8 As PictureBox
    Friend WithEvents KindBox11 As Button
    Friend WithEvents MarkBox7 As PictureBox
    Friend WithEvents KindBox10 As Button
    Friend WithEvents MarkBox6 As PictureBox
    Friend WithEvents KindBox9 As Button
    Friend WithEvents MarkBox5 As PictureBox
    Friend WithEvents KindBox8 As Button
    Friend WithEvents MarkBox4 As PictureBox
    Friend WithEvents MarkBox3 As PictureBox
    Friend WithEvents MarkBox2 As PictureBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pbEditBar15 As PictureBox
    Friend WithEvents EditBox2 As PictureBox
    Friend WithEvents pbEditBar14 As PictureBox
    Friend WithEvents ShowBox12 As PictureBox
    Friend WithEvents pbEditBar13 As PictureBox
    Friend WithEvents ShowBox13 As PictureBox
    Friend WithEvents pbEditBar12 As PictureBox
    Friend WithEvents ShowBox11 As PictureBox
    Friend WithEvents pbEditBar11 As PictureBox
    Friend WithEvents ShowBox14 As PictureBox
    Friend WithEvents pbEditBar10 As PictureBox
    Friend WithEvents ShowBox2 As PictureBox
    Friend WithEvents pbEditBar9 As PictureBox
    Friend WithEvents ShowBox15 As PictureBox
    Friend WithEvents pbEditBar8 As PictureBox
    Friend WithEvents ShowBox10 As PictureBox
    Friend WithEvents pbEditBar7 As PictureBox
    Friend WithEvents EditBox3 As PictureBox
End Class
