''' <summary>
''' Shows a preview of the song image with bar lines drawn by kfLib, and lets the user pick a line
''' width and a line type and save the result as a JPEG. The ShowDialog overload stores the image
''' and data and resets kfLib before the form opens. Load then reads the bar layout from kfLib and
''' draws an initial type 1A preview. Each line-type button disposes the previous imgPrint, asks
''' kfLib for a new one, and passes it through showPictureBox, which makes a scaled copy for
''' display. Saving writes a copy of imgPrint, so the preview stays usable.
''' </summary>
Public Class FormPrint
    Dim kfLib As New ClassKFLIBs
    Dim SongImg As Bitmap
    Dim SongData As String()

    Dim imgPrint As Bitmap
    Dim barXYWH As String()

    Dim nBar = 0
    Dim nRow = 0
    Dim nColumn = 0
    Dim LineWidth = 1.0

    Private Sub FormPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False
        Me.MinimizeBox = False

        barXYWH = kfLib.barXYWH
        nBar = kfLib.nMaxGakufu
        nRow = kfLib.nRow
        ' CInt rounds half to even, so nBar=10 and nRow=4 give 2.5, which becomes 2, and nColumn
        ' becomes 3.
        nColumn = CInt(CSng(nBar) / CSng(nRow)) + 1
        Me.Text = "nBar=" & nBar & ", nRow=" & nRow & ", nCom=" & nColumn
        RadioButtonLine1.Checked = True

        imgPrint = drawLine1(1)
        pBoxPrint.Image = showPictureBox(imgPrint)

    End Sub
    ''' <summary>
    ''' Callers must use this overload rather than the plain ShowDialog, because Load runs inside
    ''' MyBase.ShowDialog and needs SongImg set and kfLib reset first.
    ''' </summary>
    Overloads Function ShowDialog(Owner As IWin32Window, img0 As Bitmap, dt As String()) As DialogResult
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterScreen

        SongImg = img0
        SongData = dt
        kfLib.ResetKFLIBS(dt)
        Return MyBase.ShowDialog(Owner)
    End Function

    ''' <summary>
    ''' The width radio handlers only set LineWidth; the preview is not redrawn until one of the
    ''' line buttons is clicked.
    ''' </summary>
    Private Sub RadioButtonLine1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLine1.CheckedChanged
        If RadioButtonLine1.Checked = True Then
            LineWidth = 1

        End If
    End Sub

    Private Sub RadioButtonLine2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLine2.CheckedChanged
        If RadioButtonLine2.Checked = True Then
            LineWidth = 2
        End If
    End Sub

    Private Sub RadioButtonLine3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLine3.CheckedChanged
        If RadioButtonLine3.Checked = True Then
            LineWidth = 3
        End If
    End Sub

    Private Sub RadioButtonLine4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLine4.CheckedChanged
        If RadioButtonLine4.Checked = True Then
            LineWidth = 4
        End If
    End Sub

    Private Sub btn1A_Click(sender As Object, e As EventArgs) Handles btn1A.Click
        imgPrint = drawLine1(1)
        pBoxPrint.Image = showPictureBox(imgPrint)

    End Sub

    Private Sub btn1B_Click(sender As Object, e As EventArgs) Handles btn1B.Click
        imgPrint = drawLine1(2)
        pBoxPrint.Image = showPictureBox(imgPrint)
    End Sub

    Private Sub btn2A_Click(sender As Object, e As EventArgs) Handles btn2A.Click
        imgPrint = drawLine2(1)
        pBoxPrint.Image = showPictureBox(imgPrint)
    End Sub

    Private Sub btn2B_Click(sender As Object, e As EventArgs) Handles btn2B.Click
        imgPrint = drawLine2(2)
        pBoxPrint.Image = showPictureBox(imgPrint)

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' saveImgJpg disposes what it saves, so it gets a copy and imgPrint stays for the next save.
        saveMySongImg(New Bitmap(imgPrint))


    End Sub
    Private Sub saveMySongImg(btmp As Bitmap)
        'SaveFileDialog初期化
        Dim sfDlg As New SaveFileDialog

        'ファイルフィルタの設定
        sfDlg.Title = "ファイルの保存"
        sfDlg.Filter =
    "画像ファイル (*.jpg)|*.jpg|すべてのファイル (*.*)|*.*"

        ' ダイアログを表示する

        If sfDlg.ShowDialog() = DialogResult.OK Then
            Dim myDir As String
            Dim myFileName As String
            myDir = System.IO.Path.GetDirectoryName(sfDlg.FileName)
            myFileName = System.IO.Path.GetFileNameWithoutExtension(sfDlg.FileName)

            Dim myPath
            ' "shaku8" is joined to the chosen name with no separator and the typed extension is
            ' dropped, so "song.jpg" is saved as "songshaku8.jpg".
            myPath = IO.Path.Combine(myDir, myFileName & "shaku8")

            saveImgJpg(myPath, btmp)

        End If
        sfDlg.Dispose()

    End Sub
    ''' <summary>
    ''' Disposes the bitmap after saving, so the caller must not use it afterwards.
    ''' </summary>
    Private Sub saveImgJpg(fName As String, btmp As Bitmap)
        btmp.Save(fName + ".jpg", Imaging.ImageFormat.Jpeg) 'jpeg に保存                        
        btmp.Dispose()
    End Sub
    ''' <summary>
    ''' PNG counterpart of saveImgJpg, and it also disposes the bitmap it is given.
    ''' </summary>
    Private Sub saveImg(fName As String, btmp As Bitmap)
        btmp.Save(fName + ".png", Imaging.ImageFormat.Png) 'PNG形式で保存                        
        btmp.Dispose()
    End Sub


    ''' <summary>
    ''' The print image with lines 1A (kind 1) or 1B (kind 2) in the chosen width.
    ''' </summary>
    Private Function drawLine1(kind As Integer) As Bitmap
        ' The old preview is disposed here because every caller assigns the returned bitmap to
        ' imgPrint straight away.
        If imgPrint IsNot Nothing Then imgPrint.Dispose()
        Return kfLib.drawLineType(SongImg, If(kind = 1, "1A", "1B"), LineWidth, nColumn)
    End Function

    ''' <summary>
    ''' Same as drawLine1, for line types 2A and 2B.
    ''' </summary>
    Private Function drawLine2(kind As Integer) As Bitmap
        If imgPrint IsNot Nothing Then imgPrint.Dispose()
        Return kfLib.drawLineType(SongImg, If(kind = 1, "2A", "2B"), LineWidth, nColumn)
    End Function

    Private Function showPictureBox(img0 As Bitmap) As Bitmap

        ' The box is sized to 85% of the form height at the paper's aspect ratio, so a form 800
        ' high with a ratio of 0.7 gives a box 680 by 476.
        Dim r = kfLib.wPaper / kfLib.hPaper
        Dim htmp = Me.Height * 0.85
        pBoxPrint.Height = htmp
        pBoxPrint.Width = htmp * r

        Dim nW = pBoxPrint.Width
        Dim nH = pBoxPrint.Height

        Dim newImg = New Bitmap(nW, nH) 'PBoxにセットする
        Using g = Graphics.FromImage(newImg)
            g.DrawImage(img0, 0, 0, nW, nH)
        End Using
        ' The bitmap being shown is disposed before the new one is returned; img0 is left alone
        ' because it stays as imgPrint for saving.
        If pBoxPrint.Image IsNot Nothing Then pBoxPrint.Image.Dispose()
        Return newImg

    End Function

End Class
