' Partial designer-generated form that declares its picture boxes, CSV open and save dialogs,
' buttons and labels as WithEvents fields, plus private fields for a section ID, a song-data
' string array and a kind-box ID.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormEdit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents pBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents pBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents pBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents pbGosenFig As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialogCsv As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialogCsv As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents pBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents pBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents pBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents LabelEditX As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pBox70 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnOtoKenban As Button

    ''' <summary>
    ''' Dim at class level makes these fields Private, and the integers start at 0.
    ''' </summary>
    Dim SectionID As Integer
    ''' <summary>
    ''' Is Nothing until an array is assigned.
    ''' </summary>
    Dim SongData As String()
    Dim KindBoxID As Integer

End Class
