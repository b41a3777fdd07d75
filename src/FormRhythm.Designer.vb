<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRhythm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRhythm))
        Me.rmBtnCancel = New System.Windows.Forms.Button()
        Me.rmBtnSave = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.pBoxRmFugou7 = New System.Windows.Forms.PictureBox()
        Me.pBoxRmFugou6 = New System.Windows.Forms.PictureBox()
        Me.pBoxRmFugou5 = New System.Windows.Forms.PictureBox()
        Me.pBoxRmFugou4 = New System.Windows.Forms.PictureBox()
        Me.pBoxRmFugou3 = New System.Windows.Forms.PictureBox()
        Me.pBoxRmFugou2 = New System.Windows.Forms.PictureBox()
        Me.pBoxRmFugou1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.rm0h = New System.Windows.Forms.RadioButton()
        Me.rm0g = New System.Windows.Forms.RadioButton()
        Me.rm0f = New System.Windows.Forms.RadioButton()
        Me.rm0e = New System.Windows.Forms.RadioButton()
        Me.rm0d = New System.Windows.Forms.RadioButton()
        Me.rm0c = New System.Windows.Forms.RadioButton()
        Me.rm0b = New System.Windows.Forms.RadioButton()
        Me.rm0a = New System.Windows.Forms.RadioButton()
        Me.cBoxRenpu = New System.Windows.Forms.CheckBox()
        Me.gBoxNumber = New System.Windows.Forms.GroupBox()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.rmNumber = New System.Windows.Forms.Label()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.gBoxUpDown = New System.Windows.Forms.GroupBox()
        Me.rmUp = New System.Windows.Forms.Button()
        Me.rmDown = New System.Windows.Forms.Button()
        Me.pBoxNewRm = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox19.SuspendLayout()
        CType(Me.pBoxRmFugou7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBoxRmFugou6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBoxRmFugou5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBoxRmFugou4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBoxRmFugou3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBoxRmFugou2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBoxRmFugou1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.gBoxNumber.SuspendLayout()
        Me.gBoxUpDown.SuspendLayout()
        CType(Me.pBoxNewRm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rmBtnCancel
        '
        Me.rmBtnCancel.BackColor = System.Drawing.Color.White
        Me.rmBtnCancel.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rmBtnCancel.ForeColor = System.Drawing.Color.Red
        Me.rmBtnCancel.Location = New System.Drawing.Point(357, 7)
        Me.rmBtnCancel.Name = "rmBtnCancel"
        Me.rmBtnCancel.Size = New System.Drawing.Size(97, 36)
        Me.rmBtnCancel.TabIndex = 52
        Me.rmBtnCancel.Text = "Cancel"
        Me.rmBtnCancel.UseVisualStyleBackColor = False
        '
        'rmBtnSave
        '
        Me.rmBtnSave.BackColor = System.Drawing.Color.White
        Me.rmBtnSave.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rmBtnSave.ForeColor = System.Drawing.Color.Red
        Me.rmBtnSave.Location = New System.Drawing.Point(24, 7)
        Me.rmBtnSave.Name = "rmBtnSave"
        Me.rmBtnSave.Size = New System.Drawing.Size(97, 36)
        Me.rmBtnSave.TabIndex = 51
        Me.rmBtnSave.Text = "OK"
        Me.rmBtnSave.UseVisualStyleBackColor = False
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou7)
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou6)
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou5)
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou4)
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou3)
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou2)
        Me.GroupBox19.Controls.Add(Me.pBoxRmFugou1)
        Me.GroupBox19.Location = New System.Drawing.Point(14, 115)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(481, 82)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "符号の選択"
        '
        'pBoxRmFugou7
        '
        Me.pBoxRmFugou7.BackColor = System.Drawing.Color.White
        Me.pBoxRmFugou7.Location = New System.Drawing.Point(415, 23)
        Me.pBoxRmFugou7.Name = "pBoxRmFugou7"
        Me.pBoxRmFugou7.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou7.TabIndex = 6
        Me.pBoxRmFugou7.TabStop = False
        '
        'pBoxRmFugou6
        '
        Me.pBoxRmFugou6.BackColor = System.Drawing.Color.White
        Me.pBoxRmFugou6.Location = New System.Drawing.Point(349, 23)
        Me.pBoxRmFugou6.Name = "pBoxRmFugou6"
        Me.pBoxRmFugou6.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou6.TabIndex = 5
        Me.pBoxRmFugou6.TabStop = False
        '
        'pBoxRmFugou5
        '
        Me.pBoxRmFugou5.BackColor = System.Drawing.Color.White
        Me.pBoxRmFugou5.Location = New System.Drawing.Point(283, 23)
        Me.pBoxRmFugou5.Name = "pBoxRmFugou5"
        Me.pBoxRmFugou5.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou5.TabIndex = 4
        Me.pBoxRmFugou5.TabStop = False
        '
        'pBoxRmFugou4
        '
        Me.pBoxRmFugou4.BackColor = System.Drawing.Color.White
        Me.pBoxRmFugou4.Location = New System.Drawing.Point(217, 23)
        Me.pBoxRmFugou4.Name = "pBoxRmFugou4"
        Me.pBoxRmFugou4.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou4.TabIndex = 3
        Me.pBoxRmFugou4.TabStop = False
        '
        'pBoxRmFugou3
        '
        Me.pBoxRmFugou3.BackColor = System.Drawing.Color.White
        Me.pBoxRmFugou3.Location = New System.Drawing.Point(151, 23)
        Me.pBoxRmFugou3.Name = "pBoxRmFugou3"
        Me.pBoxRmFugou3.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou3.TabIndex = 2
        Me.pBoxRmFugou3.TabStop = False
        '
        'pBoxRmFugou2
        '
        Me.pBoxRmFugou2.BackColor = System.Drawing.Color.White
        Me.pBoxRmFugou2.Location = New System.Drawing.Point(85, 23)
        Me.pBoxRmFugou2.Name = "pBoxRmFugou2"
        Me.pBoxRmFugou2.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou2.TabIndex = 1
        Me.pBoxRmFugou2.TabStop = False
        '
        'pBoxRmFugou1
        '
        Me.pBoxRmFugou1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pBoxRmFugou1.Location = New System.Drawing.Point(19, 23)
        Me.pBoxRmFugou1.Name = "pBoxRmFugou1"
        Me.pBoxRmFugou1.Size = New System.Drawing.Size(60, 43)
        Me.pBoxRmFugou1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pBoxRmFugou1.TabIndex = 0
        Me.pBoxRmFugou1.TabStop = False
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.rm0h)
        Me.GroupBox12.Controls.Add(Me.rm0g)
        Me.GroupBox12.Controls.Add(Me.rm0f)
        Me.GroupBox12.Controls.Add(Me.rm0e)
        Me.GroupBox12.Controls.Add(Me.rm0d)
        Me.GroupBox12.Controls.Add(Me.rm0c)
        Me.GroupBox12.Controls.Add(Me.rm0b)
        Me.GroupBox12.Controls.Add(Me.rm0a)
        Me.GroupBox12.Location = New System.Drawing.Point(14, 52)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(481, 57)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "リズム名の選択"
        '
        'rm0h
        '
        Me.rm0h.AutoSize = True
        Me.rm0h.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0h.Location = New System.Drawing.Point(420, 23)
        Me.rm0h.Name = "rm0h"
        Me.rm0h.Size = New System.Drawing.Size(38, 22)
        Me.rm0h.TabIndex = 9
        Me.rm0h.TabStop = True
        Me.rm0h.Text = "H"
        Me.rm0h.UseVisualStyleBackColor = True
        '
        'rm0g
        '
        Me.rm0g.AutoSize = True
        Me.rm0g.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0g.Location = New System.Drawing.Point(361, 23)
        Me.rm0g.Name = "rm0g"
        Me.rm0g.Size = New System.Drawing.Size(38, 22)
        Me.rm0g.TabIndex = 8
        Me.rm0g.TabStop = True
        Me.rm0g.Text = "G"
        Me.rm0g.UseVisualStyleBackColor = True
        '
        'rm0f
        '
        Me.rm0f.AutoSize = True
        Me.rm0f.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0f.Location = New System.Drawing.Point(305, 23)
        Me.rm0f.Name = "rm0f"
        Me.rm0f.Size = New System.Drawing.Size(38, 22)
        Me.rm0f.TabIndex = 7
        Me.rm0f.TabStop = True
        Me.rm0f.Text = "F"
        Me.rm0f.UseVisualStyleBackColor = True
        '
        'rm0e
        '
        Me.rm0e.AutoSize = True
        Me.rm0e.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0e.Location = New System.Drawing.Point(248, 23)
        Me.rm0e.Name = "rm0e"
        Me.rm0e.Size = New System.Drawing.Size(38, 22)
        Me.rm0e.TabIndex = 6
        Me.rm0e.TabStop = True
        Me.rm0e.Text = "E"
        Me.rm0e.UseVisualStyleBackColor = True
        '
        'rm0d
        '
        Me.rm0d.AutoSize = True
        Me.rm0d.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0d.Location = New System.Drawing.Point(190, 23)
        Me.rm0d.Name = "rm0d"
        Me.rm0d.Size = New System.Drawing.Size(38, 22)
        Me.rm0d.TabIndex = 5
        Me.rm0d.TabStop = True
        Me.rm0d.Text = "D"
        Me.rm0d.UseVisualStyleBackColor = True
        '
        'rm0c
        '
        Me.rm0c.AutoSize = True
        Me.rm0c.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0c.Location = New System.Drawing.Point(132, 23)
        Me.rm0c.Name = "rm0c"
        Me.rm0c.Size = New System.Drawing.Size(38, 22)
        Me.rm0c.TabIndex = 4
        Me.rm0c.TabStop = True
        Me.rm0c.Text = "C"
        Me.rm0c.UseVisualStyleBackColor = True
        '
        'rm0b
        '
        Me.rm0b.AutoSize = True
        Me.rm0b.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0b.Location = New System.Drawing.Point(74, 23)
        Me.rm0b.Name = "rm0b"
        Me.rm0b.Size = New System.Drawing.Size(38, 22)
        Me.rm0b.TabIndex = 3
        Me.rm0b.TabStop = True
        Me.rm0b.Text = "B"
        Me.rm0b.UseVisualStyleBackColor = True
        '
        'rm0a
        '
        Me.rm0a.AutoSize = True
        Me.rm0a.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rm0a.Location = New System.Drawing.Point(16, 23)
        Me.rm0a.Name = "rm0a"
        Me.rm0a.Size = New System.Drawing.Size(38, 22)
        Me.rm0a.TabIndex = 2
        Me.rm0a.TabStop = True
        Me.rm0a.Text = "A"
        Me.rm0a.UseVisualStyleBackColor = True
        '
        'cBoxRenpu
        '
        Me.cBoxRenpu.AutoSize = True
        Me.cBoxRenpu.Font = New System.Drawing.Font("MS UI Gothic", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cBoxRenpu.Location = New System.Drawing.Point(340, 21)
        Me.cBoxRenpu.Name = "cBoxRenpu"
        Me.cBoxRenpu.Size = New System.Drawing.Size(66, 22)
        Me.cBoxRenpu.TabIndex = 40
        Me.cBoxRenpu.Text = "連符"
        Me.cBoxRenpu.UseVisualStyleBackColor = True
        '
        'gBoxNumber
        '
        Me.gBoxNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBoxNumber.Controls.Add(Me.btnPlus)
        Me.gBoxNumber.Controls.Add(Me.rmNumber)
        Me.gBoxNumber.Controls.Add(Me.btnMinus)
        Me.gBoxNumber.Location = New System.Drawing.Point(338, 56)
        Me.gBoxNumber.Name = "gBoxNumber"
        Me.gBoxNumber.Size = New System.Drawing.Size(93, 304)
        Me.gBoxNumber.TabIndex = 49
        Me.gBoxNumber.TabStop = False
        Me.gBoxNumber.Text = "音の数"
        '
        'btnPlus
        '
        Me.btnPlus.BackColor = System.Drawing.Color.White
        Me.btnPlus.Font = New System.Drawing.Font("MS UI Gothic", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPlus.Location = New System.Drawing.Point(27, 67)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(40, 39)
        Me.btnPlus.TabIndex = 45
        Me.btnPlus.Text = "+"
        Me.btnPlus.UseVisualStyleBackColor = False
        '
        'rmNumber
        '
        Me.rmNumber.AutoSize = True
        Me.rmNumber.Font = New System.Drawing.Font("MS UI Gothic", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rmNumber.Location = New System.Drawing.Point(35, 130)
        Me.rmNumber.Name = "rmNumber"
        Me.rmNumber.Size = New System.Drawing.Size(22, 23)
        Me.rmNumber.TabIndex = 47
        Me.rmNumber.Text = "2"
        '
        'btnMinus
        '
        Me.btnMinus.BackColor = System.Drawing.Color.White
        Me.btnMinus.Font = New System.Drawing.Font("MS UI Gothic", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMinus.Location = New System.Drawing.Point(27, 180)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(40, 39)
        Me.btnMinus.TabIndex = 46
        Me.btnMinus.Text = "-"
        Me.btnMinus.UseVisualStyleBackColor = False
        '
        'gBoxUpDown
        '
        Me.gBoxUpDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gBoxUpDown.Controls.Add(Me.rmUp)
        Me.gBoxUpDown.Controls.Add(Me.rmDown)
        Me.gBoxUpDown.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gBoxUpDown.Location = New System.Drawing.Point(47, 56)
        Me.gBoxUpDown.Name = "gBoxUpDown"
        Me.gBoxUpDown.Size = New System.Drawing.Size(98, 304)
        Me.gBoxUpDown.TabIndex = 41
        Me.gBoxUpDown.TabStop = False
        Me.gBoxUpDown.Text = "編集位置"
        '
        'rmUp
        '
        Me.rmUp.BackColor = System.Drawing.Color.White
        Me.rmUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rmUp.ForeColor = System.Drawing.Color.Red
        Me.rmUp.Location = New System.Drawing.Point(23, 52)
        Me.rmUp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rmUp.Name = "rmUp"
        Me.rmUp.Size = New System.Drawing.Size(49, 79)
        Me.rmUp.TabIndex = 15
        Me.rmUp.Text = "↑"
        Me.rmUp.UseVisualStyleBackColor = False
        '
        'rmDown
        '
        Me.rmDown.BackColor = System.Drawing.Color.White
        Me.rmDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rmDown.ForeColor = System.Drawing.Color.Red
        Me.rmDown.Location = New System.Drawing.Point(23, 169)
        Me.rmDown.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rmDown.Name = "rmDown"
        Me.rmDown.Size = New System.Drawing.Size(49, 86)
        Me.rmDown.TabIndex = 16
        Me.rmDown.Text = "↓"
        Me.rmDown.UseVisualStyleBackColor = False
        '
        'pBoxNewRm
        '
        Me.pBoxNewRm.BackColor = System.Drawing.Color.White
        Me.pBoxNewRm.Location = New System.Drawing.Point(203, 12)
        Me.pBoxNewRm.Name = "pBoxNewRm"
        Me.pBoxNewRm.Size = New System.Drawing.Size(68, 401)
        Me.pBoxNewRm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pBoxNewRm.TabIndex = 39
        Me.pBoxNewRm.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.gBoxUpDown)
        Me.GroupBox2.Controls.Add(Me.pBoxNewRm)
        Me.GroupBox2.Controls.Add(Me.cBoxRenpu)
        Me.GroupBox2.Controls.Add(Me.gBoxNumber)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 204)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(481, 437)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'FormRhythm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(509, 680)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.rmBtnCancel)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.rmBtnSave)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRhythm"
        Me.Text = "リズムの作成"
        Me.GroupBox19.ResumeLayout(False)
        CType(Me.pBoxRmFugou7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBoxRmFugou6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBoxRmFugou5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBoxRmFugou4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBoxRmFugou3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBoxRmFugou2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBoxRmFugou1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.gBoxNumber.ResumeLayout(False)
        Me.gBoxNumber.PerformLayout()
        Me.gBoxUpDown.ResumeLayout(False)
        CType(Me.pBoxNewRm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cBoxRenpu As System.Windows.Forms.CheckBox
    Friend WithEvents gBoxUpDown As System.Windows.Forms.GroupBox
    Friend WithEvents rmUp As System.Windows.Forms.Button
    Friend WithEvents rmDown As System.Windows.Forms.Button
    Friend WithEvents pBoxNewRm As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents pBoxRmFugou7 As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxRmFugou6 As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxRmFugou5 As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxRmFugou4 As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxRmFugou3 As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxRmFugou2 As System.Windows.Forms.PictureBox
    Friend WithEvents pBoxRmFugou1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents rm0h As System.Windows.Forms.RadioButton
    Friend WithEvents rm0g As System.Windows.Forms.RadioButton
    Friend WithEvents rm0f As System.Windows.Forms.RadioButton
    Friend WithEvents rm0e As System.Windows.Forms.RadioButton
    Friend WithEvents rm0d As System.Windows.Forms.RadioButton
    Friend WithEvents rm0c As System.Windows.Forms.RadioButton
    Friend WithEvents rm0b As System.Windows.Forms.RadioButton
    Friend WithEvents rm0a As System.Windows.Forms.RadioButton
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents rmNumber As System.Windows.Forms.Label
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents gBoxNumber As System.Windows.Forms.GroupBox
    Friend WithEvents rmBtnCancel As System.Windows.Forms.Button
    Friend WithEvents rmBtnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
