<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrint))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.btn2A = New System.Windows.Forms.Button()
        Me.btn1A = New System.Windows.Forms.Button()
        Me.btn2B = New System.Windows.Forms.Button()
        Me.btn1B = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.pBoxPrint = New System.Windows.Forms.PictureBox()
        Me.GroupBoxLineWidth = New System.Windows.Forms.GroupBox()
        Me.RadioButtonLine4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLine3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLine2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLine1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11.SuspendLayout()
        CType(Me.pBoxPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxLineWidth.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Red
        Me.btnCancel.Location = New System.Drawing.Point(430, 19)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(104, 36)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox11.Controls.Add(Me.btn2A)
        Me.GroupBox11.Controls.Add(Me.btn1A)
        Me.GroupBox11.Controls.Add(Me.btn2B)
        Me.GroupBox11.Controls.Add(Me.btn1B)
        Me.GroupBox11.Location = New System.Drawing.Point(12, 65)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(153, 525)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        '
        'btn2A
        '
        Me.btn2A.BackColor = System.Drawing.Color.White
        Me.btn2A.Location = New System.Drawing.Point(6, 295)
        Me.btn2A.Name = "btn2A"
        Me.btn2A.Size = New System.Drawing.Size(138, 50)
        Me.btn2A.TabIndex = 3
        Me.btn2A.Text = "2列横線あり"
        Me.btn2A.UseVisualStyleBackColor = False
        '
        'btn1A
        '
        Me.btn1A.BackColor = System.Drawing.Color.White
        Me.btn1A.Location = New System.Drawing.Point(6, 49)
        Me.btn1A.Name = "btn1A"
        Me.btn1A.Size = New System.Drawing.Size(138, 50)
        Me.btn1A.TabIndex = 1
        Me.btn1A.Text = "１列横線あり"
        Me.btn1A.UseVisualStyleBackColor = False
        '
        'btn2B
        '
        Me.btn2B.BackColor = System.Drawing.Color.White
        Me.btn2B.Location = New System.Drawing.Point(9, 418)
        Me.btn2B.Name = "btn2B"
        Me.btn2B.Size = New System.Drawing.Size(138, 50)
        Me.btn2B.TabIndex = 4
        Me.btn2B.Text = "2列横線なし"
        Me.btn2B.UseVisualStyleBackColor = False
        '
        'btn1B
        '
        Me.btn1B.BackColor = System.Drawing.Color.White
        Me.btn1B.Location = New System.Drawing.Point(6, 172)
        Me.btn1B.Name = "btn1B"
        Me.btn1B.Size = New System.Drawing.Size(138, 50)
        Me.btn1B.TabIndex = 2
        Me.btn1B.Text = "１列横線なし"
        Me.btn1B.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Red
        Me.btnSave.Location = New System.Drawing.Point(15, 19)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 34)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "画像の保存"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'pBoxPrint
        '
        Me.pBoxPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pBoxPrint.Location = New System.Drawing.Point(171, 63)
        Me.pBoxPrint.Name = "pBoxPrint"
        Me.pBoxPrint.Size = New System.Drawing.Size(363, 527)
        Me.pBoxPrint.TabIndex = 0
        Me.pBoxPrint.TabStop = False
        '
        'GroupBoxLineWidth
        '
        Me.GroupBoxLineWidth.BackColor = System.Drawing.Color.White
        Me.GroupBoxLineWidth.Controls.Add(Me.RadioButtonLine4)
        Me.GroupBoxLineWidth.Controls.Add(Me.RadioButtonLine3)
        Me.GroupBoxLineWidth.Controls.Add(Me.RadioButtonLine2)
        Me.GroupBoxLineWidth.Controls.Add(Me.RadioButtonLine1)
        Me.GroupBoxLineWidth.Location = New System.Drawing.Point(138, 8)
        Me.GroupBoxLineWidth.Name = "GroupBoxLineWidth"
        Me.GroupBoxLineWidth.Size = New System.Drawing.Size(275, 47)
        Me.GroupBoxLineWidth.TabIndex = 8
        Me.GroupBoxLineWidth.TabStop = False
        Me.GroupBoxLineWidth.Text = "線の太さ"
        '
        'RadioButtonLine4
        '
        Me.RadioButtonLine4.AutoSize = True
        Me.RadioButtonLine4.Location = New System.Drawing.Point(205, 21)
        Me.RadioButtonLine4.Name = "RadioButtonLine4"
        Me.RadioButtonLine4.Size = New System.Drawing.Size(58, 19)
        Me.RadioButtonLine4.TabIndex = 3
        Me.RadioButtonLine4.TabStop = True
        Me.RadioButtonLine4.Text = "極太"
        Me.RadioButtonLine4.UseVisualStyleBackColor = True
        '
        'RadioButtonLine3
        '
        Me.RadioButtonLine3.AutoSize = True
        Me.RadioButtonLine3.Location = New System.Drawing.Point(151, 21)
        Me.RadioButtonLine3.Name = "RadioButtonLine3"
        Me.RadioButtonLine3.Size = New System.Drawing.Size(43, 19)
        Me.RadioButtonLine3.TabIndex = 2
        Me.RadioButtonLine3.TabStop = True
        Me.RadioButtonLine3.Text = "太"
        Me.RadioButtonLine3.UseVisualStyleBackColor = True
        '
        'RadioButtonLine2
        '
        Me.RadioButtonLine2.AutoSize = True
        Me.RadioButtonLine2.Location = New System.Drawing.Point(97, 21)
        Me.RadioButtonLine2.Name = "RadioButtonLine2"
        Me.RadioButtonLine2.Size = New System.Drawing.Size(43, 19)
        Me.RadioButtonLine2.TabIndex = 1
        Me.RadioButtonLine2.TabStop = True
        Me.RadioButtonLine2.Text = "中"
        Me.RadioButtonLine2.UseVisualStyleBackColor = True
        '
        'RadioButtonLine1
        '
        Me.RadioButtonLine1.AutoSize = True
        Me.RadioButtonLine1.Location = New System.Drawing.Point(28, 21)
        Me.RadioButtonLine1.Name = "RadioButtonLine1"
        Me.RadioButtonLine1.Size = New System.Drawing.Size(43, 19)
        Me.RadioButtonLine1.TabIndex = 0
        Me.RadioButtonLine1.TabStop = True
        Me.RadioButtonLine1.Text = "細"
        Me.RadioButtonLine1.UseVisualStyleBackColor = True
        '
        'FormPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 666)
        Me.Controls.Add(Me.GroupBoxLineWidth)
        Me.Controls.Add(Me.pBoxPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox11)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormPrint"
        Me.Text = "楽譜画像の保存"
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.pBoxPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxLineWidth.ResumeLayout(False)
        Me.GroupBoxLineWidth.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents btn2A As System.Windows.Forms.Button
    Friend WithEvents btn1A As System.Windows.Forms.Button
    Friend WithEvents btn2B As System.Windows.Forms.Button
    Friend WithEvents btn1B As System.Windows.Forms.Button
    Friend WithEvents pBoxPrint As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBoxLineWidth As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonLine4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLine3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLine2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLine1 As System.Windows.Forms.RadioButton
End Class
