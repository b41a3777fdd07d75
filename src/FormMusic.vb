''' <summary>
''' Modal dialog for editing a song's layout settings (column and row counts, page, titles, and two
''' Yes/No flags) while previewing the rendered score. ShowDialog stores the caller's array and a
''' snapshot of it. Load then fills the controls from the values kfLib parses and draws the preview.
''' The control handlers only update this form's fields. The try button pushes those fields into
''' kfLib, rebuilds SongData and redraws. Save closes with OK and leaves the results readable
''' through the two getters, while cancel and go-back copy the snapshot back into SongData.
''' </summary>
Public Class FormMusic
    Dim kfLib As New ClassKFLIBs
    ''' <summary>
    ''' Replaced by arrays returned from kfLib in showPictureBoxALL and btnGoTry_Click, so after
    ''' rendering it is not necessarily the array the caller passed in.
    ''' </summary>
    Dim SongData() As String
    Dim nColumn, nRow As String

    Dim pageNumber As String
    Dim gassou, writetitle As String
    Dim title, subtitle1, subtitle2 As String
    Dim nColumnList = {"9", "10", "11", "12"}
    Dim nRowList = {"4", "5", "6", "7", "8"}
    Dim imgGakufu As Bitmap

    ''' <summary>
    ''' Snapshot used by cancel and go-back to undo edits made through kfLib.
    ''' </summary>
    Dim dataOld() As String

    Private Sub FormMusic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MaximizeBox = False
        MinimizeBox = False
        ' Passing 0 adds the combo box items; go-back passes 1 so the items are not added a second
        ' time.
        setInit(0)
    End Sub

    Public Overloads Function ShowDialog(Owner As IWin32Window, img0 As Bitmap, dt() As String) As DialogResult
        ControlBox = False
        StartPosition = FormStartPosition.CenterScreen
        SongData = dt
        imgGakufu = img0

        ' The copy must be taken before MyBase.ShowDialog, because Load runs inside that call and
        ' re-renders and replaces SongData.
        Dim upDataNumber = SongData.GetUpperBound(0)
        ReDim dataOld(upDataNumber)
        For nn As Integer = 0 To upDataNumber
            dataOld(nn) = SongData(nn)
        Next
        Return MyBase.ShowDialog(Owner)
    End Function

    Private Sub setInit(init As Integer)


        kfLib.ResetKFLIBS(SongData)
        nColumn = kfLib.nColumn
        nRow = kfLib.nRow
        pageNumber = kfLib.page
        gassou = kfLib.gassou
        writetitle = kfLib.writetitle
        title = kfLib.title
        subtitle1 = kfLib.subtitle1
        subtitle2 = kfLib.subtitle2
        textTitle.Text = title
        textSubTitle1.Text = subtitle1
        textSubTitle2.Text = subtitle2
        textPage.Text = pageNumber

        ' The flags are kept as the strings "Yes"/"No". Setting Checked raises CheckedChanged,
        ' which writes the same string back.
        If gassou = "Yes" Then
            checkbtnGassou.Checked = True
        Else
            checkbtnGassou.Checked = False
        End If

        If writetitle = "Yes" Then
            checkbtnTitleWrite.Checked = True
        Else
            checkbtnTitleWrite.Checked = False
        End If

        If init = 0 Then
            ComboBoxColumnNumber.DropDownStyle = ComboBoxStyle.DropDownList
            ComboBoxColumnNumber.Items.AddRange(nColumnList)
            ComboBoxRowNumber.DropDownStyle = ComboBoxStyle.DropDownList
            ComboBoxRowNumber.Items.AddRange(nRowList)
        End If

        ' The index is the value minus the first list entry, e.g. nColumn "11" gives index 2. A
        ' value outside 9–12 (or 4–8 for rows) makes SelectedIndex throw
        ' ArgumentOutOfRangeException. The assignment also raises SelectedIndexChanged, which sets
        ' nColumn back from the list.
        ComboBoxColumnNumber.SelectedIndex = CInt(nColumn) - 9
        ComboBoxRowNumber.SelectedIndex = CInt(nRow) - 4

        showPictureBoxALL()

    End Sub

    Private Function showPictureBoxALL() As Bitmap
        ' Re-parses the settings, then lets kfLib build the full score. Both imgGakufu and
        ' SongData take kfLib's outputs.
        kfLib.ResetKFLIBS(SongData)


        kfLib.getGakufuALL(SongData)
        Dim img1 = kfLib.shaku8Img
        imgGakufu = kfLib.shaku8Img
        SongData = kfLib.shaku8Data

        ' The bar-line version is passed only to the preview, and showPictureBox disposes its
        ' argument.
        Dim img2 = kfLib.drawBarLine(img1, 0, "1A", 1)

        PicturBoxMusic.Image = showPictureBox(img2)

        Return img1
    End Function

    Private Function showPictureBox(ByVal img0 As Bitmap) As Bitmap

        ' The preview keeps the paper's aspect ratio at 85% of the form height, e.g. paper 600×800
        ' on an 800-pixel form gives height 680 and width 510.
        Dim rate = CDbl(kfLib.wPaper) / CDbl(kfLib.hPaper)
        Dim h = Height * 0.85
        PicturBoxMusic.Height = h
        PicturBoxMusic.Width = h * rate

        Dim w = PicturBoxMusic.Width
        Dim height1 = PicturBoxMusic.Height

        Dim img As New Bitmap(w, height1)
        Using g = Graphics.FromImage(img)
            g.DrawImage(img0, 0, 0, w, height1)
        End Using
        ' The input bitmap and the previous preview are disposed here, so callers must not reuse
        ' img0 afterwards.
        img0.Dispose()
        If PicturBoxMusic.Image IsNot Nothing Then PicturBoxMusic.Image.Dispose()

        Return img
    End Function

    Public Function getImgGakufu_music() As Bitmap
        Return imgGakufu '楽譜のビットマップ取得
    End Function

    Public Function getDataGakufu_music() As Array
        Return SongData
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' DialogResult is not set, so closing the modal form makes ShowDialog return Cancel.
        For np As Integer = 0 To SongData.GetUpperBound(0)
            SongData(np) = dataOld(np)
        Next
        Close()

    End Sub

    Private Sub btnGoBack_Click(sender As Object, e As EventArgs) Handles btnGoBack.Click
        For np As Integer = 0 To SongData.GetUpperBound(0)
            SongData(np) = dataOld(np)
        Next

        ' Re-reads the restored data and redraws without re-adding combo items.
        setInit(1)

    End Sub

    Private Sub btnGoTry_Click(sender As Object, e As EventArgs) Handles btnGoTry.Click
        btnGoTry.Text = "更新中"
        kfLib.nColumn = nColumn
        kfLib.nRow = nRow
        kfLib.page = pageNumber
        kfLib.gassou = gassou
        kfLib.writetitle = writetitle
        kfLib.title = title
        kfLib.subtitle1 = subtitle1
        kfLib.subtitle2 = subtitle2

        ' kfLib applies the properties set above to the song data before the redraw.
        SongData = kfLib.getSongDataNewProperty(SongData)
        showPictureBoxALL()
        btnGoTry.Text = "試行"
    End Sub

    Private Sub textTitle_TextChanged(sender As Object, e As EventArgs) Handles textTitle.TextChanged
        title = textTitle.Text
    End Sub

    Private Sub textSubTitle1_TextChanged(sender As Object, e As EventArgs) Handles textSubTitle1.TextChanged
        subtitle1 = textSubTitle1.Text
    End Sub

    Private Sub textSubTitle2_TextChanged(sender As Object, e As EventArgs) Handles textSubTitle2.TextChanged
        subtitle2 = textSubTitle2.Text
    End Sub

    Private Sub checkbtnTitleWrite_CheckedChanged(sender As Object, e As EventArgs) Handles checkbtnTitleWrite.CheckedChanged
        If checkbtnTitleWrite.Checked = True Then
            writetitle = "Yes"
        Else
            writetitle = "No"
        End If

    End Sub

    Private Sub textPage_TextChanged(sender As Object, e As EventArgs) Handles textPage.TextChanged
        pageNumber = textPage.Text
    End Sub

    Private Sub ComboBoxColumnNumber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxColumnNumber.SelectedIndexChanged
        Dim selectedIndex As Integer
        selectedIndex = ComboBoxColumnNumber.SelectedIndex
        ' Also fires when setInit assigns SelectedIndex, keeping nColumn in the list's string
        ' form.
        nColumn = nColumnList(selectedIndex)
    End Sub

    Private Sub ComboBoxRowNumber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRowNumber.SelectedIndexChanged
        Dim selectedIndex As Integer
        selectedIndex = ComboBoxRowNumber.SelectedIndex
        nRow = nRowList(selectedIndex)
    End Sub

    Private Sub checkbtnGassou_CheckedChanged(sender As Object, e As EventArgs) Handles checkbtnGassou.CheckedChanged
        If checkbtnGassou.Checked = True Then
            gassou = "Yes"
        Else
            gassou = "No"
        End If
    End Sub

    Private Sub btnMsgMusic_Click(sender As Object, e As EventArgs) Handles btnMsgMusic.Click
        MessageBox.Show("全符号の配置が初期状態なり、再配置が必要となります")
    End Sub
End Class
