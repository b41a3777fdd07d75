Partial Class FormEdit
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbEditBar6 As PictureBox
    Friend WithEvents EditBox4 As PictureBox
    Friend WithEvents pbEditBar1 As PictureBox
    Friend WithEvents ShowBox1 As PictureBox
    Friend WithEvents pbEditBar5 As PictureBox
    Friend WithEvents EditBox5 As PictureBox
    Friend WithEvents pbEditBar2 As PictureBox
    Friend WithEvents EditBox7 As PictureBox
    Friend WithEvents pbEditBar4 As PictureBox
    Friend WithEvents ShowBox9 As PictureBox
    Friend WithEvents pbEditBar3 As PictureBox
    Friend WithEvents EditBox8 As PictureBox
    Friend WithEvents EditBox6 As PictureBox
    Friend WithEvents EditBox9 As PictureBox
    Friend WithEvents ShowBox3 As PictureBox
    Friend WithEvents ShowBox7 As PictureBox
    Friend WithEvents EditBox10 As PictureBox
    Friend WithEvents EditBox11 As PictureBox
    Friend WithEvents ShowBox5 As PictureBox
    Friend WithEvents ShowBox8 As PictureBox
    Friend WithEvents EditBox12 As PictureBox
    Friend WithEvents EditBox1 As PictureBox
    Friend WithEvents EditBox13 As PictureBox
    Friend WithEvents ShowBox6 As PictureBox
    Friend WithEvents ShowBox4 As PictureBox
    Friend WithEvents EditBox15 As PictureBox
    Friend WithEvents EditBox14 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents PictureBoxKey As PictureBox
    Friend WithEvents ComboBoxKey As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ComboBoxShaku8Key As ComboBox

    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents pBox51 As PictureBox
    Friend WithEvents pBox58 As PictureBox
    Friend WithEvents pBox59 As PictureBox
    Friend WithEvents pBox57 As PictureBox
    Friend WithEvents pBox69 As PictureBox
    Friend WithEvents pBox60 As PictureBox
    Friend WithEvents pBox56 As PictureBox
    Friend WithEvents pBox61 As PictureBox
    Friend WithEvents pBox68 As PictureBox
    Friend WithEvents pBox55 As PictureBox
    Friend WithEvents pBox52 As PictureBox
    Friend WithEvents pBox62 As PictureBox
    Friend WithEvents pBox67 As PictureBox
    Friend WithEvents pBox54 As PictureBox
    Friend WithEvents pBox50 As PictureBox
End Class
