' The main window of a shakuhachi score editor. It keeps the song in two forms: a full-page bitmap
' (imgALLGakufu) and an array of text lines (SongData). kfLib, the editing dialogs and file I/O
' keep these two in step. Almost every action changes one or both, then redraws through the same
' chain: drawBarLine on the page, rmUsedBar when CheckMyRmSection is set, then showPictureBox. The
' selected bar (SectionID), bar-line style (LineType) and file names are shared across handlers.
' Songs are stored as a .png and .s8 pair with the same base name.
Imports Shaku8Editor002.ClassKFLIBs

Public Class Form1
    ''' <summary>
    ''' kfLib keeps its own state. ResetKFLIBS loads a song into it and setSectionData selects a
    ''' bar, and later calls such as getSectionImg, getSectionData and editRmSectionData act on that
    ''' selection.
    ''' </summary>
    Dim kfLib As New ClassKFLIBs
    ''' <summary>
    ''' The song as text lines. Handlers replace it with the array returned by kfLib or a dialog
    ''' instead of editing it in place, and saveSongTxt writes it to the .s8 file one element per
    ''' line.
    ''' </summary>
    Dim SongData() As String
    ''' <summary>
    ''' The selected bar, counted from 1. WhichBarID never returns less than 1, and this value is
    ''' passed to every drawBarLine call and to the edit and layout dialogs.
    ''' </summary>
    Dim SectionID As Integer

    ''' <summary>
    ''' The stored page image, saved as the .png. Display bitmaps are drawn from it and must never
    ''' be this object itself.
    ''' </summary>
    Dim imgALLGakufu As Bitmap

    ''' <summary>
    ''' Bar-line style code passed to every drawBarLine call. The Line menu handlers set it to "1A",
    ''' "1B", "2A" or "2B".
    ''' </summary>
    Dim LineType = "1A"

    ''' <summary>
    ''' When True, redraws run the drawn page through rmUsedBar. SettingRhythm_Click applies
    ''' rmUsedBar whatever this flag says.
    ''' </summary>
    Dim CheckMyRmSection = False

    ''' <summary>
    ''' Starts as the current directory and is then set by the open and save dialogs. An empty
    ''' MyFileNameImg means no file has been opened or saved yet.
    ''' </summary>
    Dim MyPathName = ""
    Dim MyFileName = ""
    Dim MyFileNameImg = ""
    Dim MyFileNameTxt = ""

    ''' <summary>
    ''' Starts a new song from kfLib and builds its page with bar 1 selected.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MyPathName = IO.Directory.GetCurrentDirectory
        SongData = kfLib.startSongData()
        LineType = "1A"
        Dim pType = 0  ' 1=合奏用楽譜
        SectionID = 1
        init1(SectionID, LineType, pType)
    End Sub
    Private Sub ToolStripMenuItemVersion_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVersion.Click
        Dim str0 As String = "Shaku8Editor002  Version 1.2" & vbLf
        Dim str1 As String = "このソフトは個人の趣味として無料で使用できます。" & vbLf
        Dim str2 As String = "仕上がった楽譜画像の売買は禁止です。" & vbLf
        Dim str3 As String = "尚、尺八譜の文字や記号画像は全てオリジナルです。" & vbLf
        Dim str4 As String = "尺八を楽しみましょう。" & vbLf
        Dim str5 As String = "Copyright(c)Shaku8Editor IXRIRIO 2026.01"
        Dim str6 = str0 & str1 & str2 & str3 & str4 & str5
        System.Windows.Forms.MessageBox.Show(str6, "Version情報")

    End Sub
    ''' <summary>
    ''' Builds the page from scratch. It loads the song into kfLib, selects the bar and extracts its
    ''' image and text. It then makes a blank titled page, writes the bar text into SongData and
    ''' pastes the bar image. ResetKFLIBS must come before setSectionData so the selection reads the
    ''' current song.
    ''' </summary>
    Private Sub init1(ByVal iSection As Integer, ByVal barLineType As String, ByVal printType As Integer)
        kfLib.ResetKFLIBS(SongData)
        kfLib.setSectionData(iSection)
        Dim dType = 0  ' 1=印刷用
        Dim imgSection = kfLib.getSectionImg(SectionID, dType)
        Dim bufSectionData = kfLib.getSectionData()

        imgALLGakufu = kfLib.NewWhitePaper()
        imgALLGakufu = kfLib.writePageTitle(imgALLGakufu)

        SongData = kfLib.renewGakufuData(SongData, iSection, bufSectionData)
        imgALLGakufu = kfLib.getGakufuBitmap(imgALLGakufu, imgSection, iSection)

        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, iSection, barLineType, printType)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole page from SongData. getGakufuALL fills shaku8Img and shaku8Data, so it
    ''' must run before those two are read.
    ''' </summary>
    Private Sub init2(ByVal iSection As Integer, ByVal barLineType As String, ByVal printType As Integer)
        kfLib.getGakufuALL(SongData)
        imgALLGakufu = kfLib.shaku8Img
        SongData = kfLib.shaku8Data
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, iSection, barLineType, printType)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    '１：２を維持しながら縮小　and　合奏の場合は名前が入っているので
    Private Function showPictureBox(ByVal img0 As Bitmap) As Bitmap
        ' Sizes the picture box to 85% of the form height, with width from the paper's aspect
        ' ratio. For example, a form height of 1000 and a paper ratio of 0.5 give an 850 x 425
        ' box. The image is then scaled onto a new bitmap of that size.
        Dim WH As Double = kfLib.wPaper / kfLib.hPaper
        Dim bufH As Double = Me.Height * 0.85
        PictureBoxGakufu.Height = bufH
        PictureBoxGakufu.Width = bufH * WH
        Dim newB As New Bitmap(PictureBoxGakufu.Width, PictureBoxGakufu.Height)
        Using g As Graphics = Graphics.FromImage(newB)
            g.DrawImage(img0, 0, 0, PictureBoxGakufu.Width, PictureBoxGakufu.Height)
        End Using
        ' img0 is the bar-line copy made for this display, and the shown copy is replaced next.
        img0.Dispose()
        ' The old display bitmap is freed before the caller assigns the new one. Only one display
        ' copy exists at a time.
        If PictureBoxGakufu.Image IsNot Nothing Then PictureBoxGakufu.Image.Dispose()
        Return newB
    End Function
    ''' <summary>
    ''' Loads a .s8 file and its .png partner. The page comes from the image, not from the text.
    ''' kfLib is then resynchronised, and the current SectionID and LineType are used to redraw.
    ''' </summary>
    Private Sub ToolStripMenuItemOpen_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemOpen.Click
        Dim ofd As New OpenFileDialog()

        '最初のフォルダの指定
        ofd.InitialDirectory = MyPathName

        'ファイルの種類指定
        ofd.Filter = "ファイル (*.s8)|*.s8|Shaku8ファイル (*.s8)|*.s8"

        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then
            'OKボタンが押されたとき
            If Not IO.File.Exists(IO.Path.ChangeExtension(ofd.FileName, ".png")) Then
                ' Only the image is checked here. readSongTxt reports a missing .s8 itself.
                MessageBox.Show("指定されたファイルが見つかりません。")
                Exit Sub
            End If
            '名前
            MyPathName = System.IO.Path.GetDirectoryName(ofd.FileName)
            MyFileName = System.IO.Path.GetFileNameWithoutExtension(ofd.FileName)
            MyFileNameImg = IO.Path.Combine(MyPathName, MyFileName & ".png")
            MyFileNameTxt = IO.Path.Combine(MyPathName, MyFileName & ".s8")
            readImg(MyFileNameImg)
            SongData = readSongTxt(MyFileNameTxt)

            Me.Text = "ファイル名:" & MyFileName

            Dim pType = 0  ' 1=印刷用
            ' Reloads kfLib with the opened song and reselects the current bar before drawing, so
            ' its state matches the new data.
            kfLib.ResetKFLIBS(SongData)
            kfLib.setSectionData(SectionID)
            Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, pType)
            If CheckMyRmSection = True Then
                img1 = kfLib.rmUsedBar(SongData, img1)
            End If
            PictureBoxGakufu.Image = showPictureBox(img1)

        End If
    End Sub
    ''' <summary>
    ''' Overwrites both files of the current pair. It refuses while MyFileNameImg is still empty, so
    ''' a song started at launch must first go through "save as".
    ''' </summary>
    Private Sub ToolStripMenuItemSaveOver_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSaveOver.Click

        '初期起動直後の保存をさせない
        If MyFileNameImg <> "" Then
            '上書き保存
            saveImg(MyFileNameImg)
            saveSongTxt(MyFileNameTxt)
            System.Windows.Forms.MessageBox.Show(MyFileName & ", が上書き保存されました")
        Else
            System.Windows.Forms.MessageBox.Show("ファイル名を付けて保存してください")
        End If
    End Sub
    Private Sub ToolStripMenuItemSave_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemSave.Click
        ' Falls back to the current directory as the dialog's starting folder when no path is
        ' known.
        Dim bufPath As Object = MyPathName
        If MyPathName = "" Then
            bufPath = IO.Directory.GetCurrentDirectory
        End If
        Dim sfd As New SaveFileDialog()

        '最初のフォルダの指定
        'bufの指定があればそれを利用
        '書き込み前に作られていればそこを利用する　上書き
        'このプロジェクトフォルダを利用するのがいいかと思う。
        sfd.InitialDirectory = bufPath
        'ファイルの種類指定
        sfd.Filter = "ファイル (*.s8)|*.s8|Shaku8ファイル (*.s8)|*.s8"

        'ダイアログを表示する
        If sfd.ShowDialog() = DialogResult.OK Then
            '家フォルダと名前
            MyPathName = System.IO.Path.GetDirectoryName(sfd.FileName)
            MyFileName = System.IO.Path.GetFileNameWithoutExtension(sfd.FileName)
            MyFileNameImg = IO.Path.Combine(MyPathName, MyFileName & ".png")
            MyFileNameTxt = IO.Path.Combine(MyPathName, MyFileName & ".s8")
            saveImg(MyFileNameImg)
            saveSongTxt(MyFileNameTxt)
            System.Windows.Forms.MessageBox.Show(MyFileName & ", が保存されました")
        Else
            ' Reached when the dialog is cancelled. No file names change.
            System.Windows.Forms.MessageBox.Show("ファイル名が未指定です")
        End If
    End Sub
    ''' <summary>
    ''' Copies the loaded image onto a same-size white bitmap, then disposes the original. A Bitmap
    ''' built from a file keeps that file locked, so the copy lets saveImg overwrite the .png later.
    ''' The white fill also flattens any transparency.
    ''' </summary>
    Private Sub readImg(ByVal fName As String)
        Dim b_org As Bitmap = New Bitmap(fName)
        Dim wi As Integer = b_org.Width
        Dim he As Integer = b_org.Height
        'サイズを最適化する
        Dim B_rewrite As Bitmap = New Bitmap(wi, he)
        Using g As Graphics = Graphics.FromImage(B_rewrite)
            g.FillRectangle(Brushes.White, 0, 0, wi, he)
            g.DrawImage(b_org, 0, 0, wi, he)
        End Using
        imgALLGakufu = B_rewrite
        b_org.Dispose()
    End Sub
    Private Sub saveImg(ByVal fName As String)
        imgALLGakufu.Save(fName, Imaging.ImageFormat.Png)
    End Sub
    ''' <summary>
    ''' Writes one line per SongData element. readSongTxt reads the file back with ReadAllLines, so
    ''' the array comes back element for element.
    ''' </summary>
    Private Sub saveSongTxt(ByVal fName As String)
        Dim strw As New System.IO.StreamWriter(fName)
        For Each buf As String In SongData
            strw.WriteLine(buf)
        Next
        strw.Close()
    End Sub
    Private Function readSongTxt(ByVal fName As String) As Array
        Dim dataArray() As String
        If System.IO.File.Exists(fName) = True Then
            dataArray = System.IO.File.ReadAllLines(fName)
        Else
            ' Shows a message when the .s8 file is missing.
            MessageBox.Show("指定されたファイルが見つかりません。")
        End If
        Return dataArray
    End Function

    Private Sub ToolStripMenuPrint_Click(sender As Object, e As EventArgs) Handles ToolStripMenuPrint.Click
        Dim formPrint As New FormPrint
        ' The print dialog receives the current page and song.
        formPrint.ShowDialog(Me, imgALLGakufu, SongData)
    End Sub

    Private Sub ToolStripMenuItemFinish_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemFinish.Click
        '終了
        Me.Close()
    End Sub
    ''' <summary>
    ''' After OK, writes the edited bar text into SongData, then lets resetProperty apply properties
    ''' changed in the dialog. It then pastes the edited bar image into the page at SectionID and
    ''' redraws.
    ''' </summary>
    Private Sub MenuEdit_Click(sender As Object, e As EventArgs) Handles MenuEdit.Click
        Dim formEdit As New FormEdit
        If formEdit.ShowDialog(Me, SectionID, SongData) = DialogResult.OK Then
            Dim img0 = formEdit.getSectionImgEdit()
            Dim str = formEdit.getSectionDataEdit()
            SongData = kfLib.renewGakufuData(SongData, SectionID, str)

            'Formで編集した内容をpropertyに反映させる
            SongData = formEdit.resetProperty(SongData)

            imgALLGakufu = kfLib.getGakufuBitmap(imgALLGakufu, img0, SectionID)
            Dim p1 = 0 ' 今回は印刷用でない
            Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
            If CheckMyRmSection = True Then
                img1 = kfLib.rmUsedBar(SongData, img1)
            End If
            PictureBoxGakufu.Image = showPictureBox(img1)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as editing, but without a property update.
    ''' </summary>
    Private Sub MenuLayout_Click(sender As Object, e As EventArgs) Handles MenuLayout.Click
        Dim formLayout As New FormLayout
        If formLayout.ShowDialog(Me, SectionID, SongData) = DialogResult.OK Then
            Dim img0 = formLayout.getSectionImgLayout()
            Dim str = formLayout.getSectionDataEdit()
            SongData = kfLib.renewGakufuData(SongData, SectionID, str)

            imgALLGakufu = kfLib.getGakufuBitmap(imgALLGakufu, img0, SectionID)
            Dim p1 = 0  ' 今回は印刷用でない

            Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
            If CheckMyRmSection = True Then
                img1 = kfLib.rmUsedBar(SongData, img1)
            End If
            PictureBoxGakufu.Image = showPictureBox(img1)
        End If
    End Sub
    ''' <summary>
    ''' The dialog returns a whole new page and song. ResetKFLIBS resynchronises kfLib with the new
    ''' song before redrawing.
    ''' </summary>
    Private Sub SettingMySong_Click(sender As Object, e As EventArgs) Handles SettingMySong.Click
        Dim formMusic As New FormMusic

        If formMusic.ShowDialog(Me, imgALLGakufu, SongData) = DialogResult.OK Then

            imgALLGakufu = formMusic.getImgGakufu_music()
            SongData = formMusic.getDataGakufu_music()
            kfLib.ResetKFLIBS(SongData)
            Dim pType = 0  ' 1=印刷用
            Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, pType)
            If CheckMyRmSection = True Then
                img1 = kfLib.rmUsedBar(SongData, img1)
            End If
            PictureBoxGakufu.Image = showPictureBox(img1)
        End If
    End Sub
    ''' <summary>
    ''' After the rhythm definitions change, resetRmSectionData reprocesses every bar that uses
    ''' them. rmUsedBar is then applied without checking the flag, so the affected bars are always
    ''' marked, and the message asks for them to be re-edited.
    ''' </summary>
    Private Sub SettingRhythm_Click(sender As Object, e As EventArgs) Handles SettingRhythm.Click
        Dim formRhythm As New FormRhythm
        If formRhythm.ShowDialog(Me, SongData) = DialogResult.OK Then

            SongData = formRhythm.getDataGakufu_Rhythm()
            kfLib.get_rmUsedSectionList(SongData)
            resetRmSectionData()

            Dim pType = 0 ' -1=印刷用
            Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, pType)
            img1 = kfLib.rmUsedBar(SongData, img1)
            PictureBoxGakufu.Image = showPictureBox(img1)
            MsgBox("特殊リズムを使用している小節(赤枠)は再編集してください", 0, "特殊リズム(A-H)が更新されました")
        End If
    End Sub
    ''' <summary>
    ''' Reloads kfLib, then for each bar in the list runs editRmSectionData and writes its text and
    ''' image back. The list is indexed by bar number, and index 0 is skipped. For example, the list
    ''' (0,0,5,0) processes only bar 2.
    ''' </summary>
    Private Sub resetRmSectionData()
        kfLib.ResetKFLIBS(SongData)
        Dim chkSectionArray = kfLib.get_rmUsedSectionList(SongData)
        Dim dType = 0  ' 通常の楽譜から抽出
        For i As Integer = 1 To chkSectionArray.GetUpperBound(0)
            If chkSectionArray(i) <> 0 Then
                kfLib.setSectionData(i)
                kfLib.editRmSectionData()
                Dim imgSection = kfLib.getSectionImg(i, dType)
                Dim str = kfLib.getSectionData()
                SongData = kfLib.renewGakufuData(SongData, i, str)
                imgALLGakufu = kfLib.getGakufuBitmap(imgALLGakufu, imgSection, i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The key-change dialog returns a new page and song, which replace both stored values.
    ''' </summary>
    Private Sub SettingSongKey_Click(sender As Object, e As EventArgs) Handles SettingSongKey.Click
        Dim formKey As New FormKeyLevel
        If formKey.ShowDialog(Me, imgALLGakufu, SongData) = DialogResult.OK Then
            imgALLGakufu = formKey.getNewKeyGakufuImg()
            SongData = formKey.getNewKeySongData()

            Dim pType = 0  ' 1=印刷用
            Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, pType)
            If CheckMyRmSection = True Then
                img1 = kfLib.rmUsedBar(SongData, img1)
            End If
            PictureBoxGakufu.Image = showPictureBox(img1)
        End If
    End Sub
    Private Sub AutoKanOtu_Click(sender As Object, e As EventArgs) Handles AutoKanOtu.Click
        ' Stores the choice in the song's properties only. The page is not redrawn, and bars pick
        ' up the change when they are re-edited or re-laid out.
        kfLib.autoKanOtu = "Yes"
        SongData = kfLib.getSongDataNewProperty(SongData)
        System.Windows.Forms.MessageBox.Show("各小節を再編集や再配置を行うと更新されます")
    End Sub
    Private Sub NotAutoKanOtu_Click(sender As Object, e As EventArgs) Handles NotAutoKanOtu.Click
        kfLib.autoKanOtu = "No"
        SongData = kfLib.getSongDataNewProperty(SongData)
        System.Windows.Forms.MessageBox.Show("各小節を再編集や再配置を行うと更新されます")
    End Sub

    ''' <summary>
    ''' Each Line handler stores its style code, then redraws with it.
    ''' </summary>
    Private Sub Line1A_Click(sender As Object, e As EventArgs) Handles Line1A.Click
        LineType = "1A" : Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    Private Sub Line1B_Click(sender As Object, e As EventArgs) Handles Line1B.Click
        LineType = "1B" : Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    Private Sub Line2A_Click(sender As Object, e As EventArgs) Handles Line2A.Click
        LineType = "2A" : Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    Private Sub Line2B_Click(sender As Object, e As EventArgs) Handles Line2B.Click
        LineType = "2B" : Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    ''' <summary>
    ''' Turns on the marking of special-rhythm bars and redraws.
    ''' </summary>
    Private Sub myRmSectionShow_Click(sender As Object, e As EventArgs) Handles myRmSectionShow.Click
        CheckMyRmSection = True
        Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub
    ''' <summary>
    ''' Turns the marking off and redraws.
    ''' </summary>
    Private Sub myRmSectionNotShow_Click(sender As Object, e As EventArgs) Handles myRmSectionNotShow.Click
        CheckMyRmSection = False
        Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        If CheckMyRmSection = True Then
            img1 = kfLib.rmUsedBar(SongData, img1)
        End If
        PictureBoxGakufu.Image = showPictureBox(img1)
    End Sub

    ' PictureBox上での小節を選択する　マウスの位置から算出するという方法
    Private Sub PictureBoxGakufu_Click(sender As Object, e As EventArgs) Handles PictureBoxGakufu.Click

        ' Selects the bar under the mouse. This redraw skips rmUsedBar whatever CheckMyRmSection
        ' says.
        SectionID = getWhichSection()

        Me.Text = "第" & SectionID & "小節が選択されました"
        Dim p1 = 0
        Dim img1 As Bitmap = kfLib.drawBarLine(imgALLGakufu, SectionID, LineType, p1)
        PictureBoxGakufu.Image = showPictureBox(img1)

    End Sub
    ''' <summary>
    ''' Recomputes the same box size as showPictureBox, so the hit test matches what is displayed.
    ''' It reads the cursor position at call time, not from the event arguments.
    ''' </summary>
    Private Function getWhichSection() As Integer
        Dim WH As Double = kfLib.wPaper / kfLib.hPaper
        Dim bufH As Double = Me.Height * 0.85
        PictureBoxGakufu.Height = bufH
        PictureBoxGakufu.Width = bufH * WH

        Dim imgW As Integer = PictureBoxGakufu.Width
        Dim imgH As Integer = PictureBoxGakufu.Height

        'マウス位置で小節を選ぶ方式
        Dim position As Point = PictureBoxGakufu.PointToClient(Cursor.Position)
        Return WhichBarID(imgALLGakufu, imgW, imgH, position)
    End Function
    ''' <summary>
    ''' A rectangle with integer fields. Values assigned from Double are rounded by the language's
    ''' conversion rules.
    ''' </summary>
    Private Structure formatXYWH
        Public x As Integer
        Public y As Integer
        Public w As Integer
        Public h As Integer
    End Structure
    ''' <summary>
    ''' get_barXYWH returns one "x:y:w:h" string per bar in page pixels. These are parsed, scaled to
    ''' the display and hit-tested. For example, a page 2000 high in an 800-high box gives sy = 0.4,
    ''' so "100:200:300:400" becomes 40,80,120,160. That bar is hit for 40 &lt; x &lt; 160 and 80
    ''' &lt; y &lt; 240.
    ''' </summary>
    Public Function WhichBarID(pImg As Bitmap, pbW As Integer, pbH As Integer, position As Point) As Integer
        Dim barXYWH = kfLib.get_barXYWH
        Dim barRects(barXYWH.GetUpperBound(0)) As formatXYWH
        For n As Integer = 0 To barXYWH.GetUpperBound(0)
            Dim buf = barXYWH(n).Split(":")
            barRects(n).x = CType(buf(0), Single)
            barRects(n).y = CType(buf(1), Single)
            barRects(n).w = CType(buf(2), Single)
            barRects(n).h = CType(buf(3), Single)
        Next
        Dim sx As Double = pbW / pImg.Width
        Dim sy As Double = pbH / pImg.Height
        Dim shownRects(barRects.GetUpperBound(0)) As formatXYWH
        For n As Integer = 0 To shownRects.GetUpperBound(0)
            ' The x values are scaled with sy as well. Because the box width is derived from the
            ' paper ratio, sx and sy agree when the page has paper proportions.
            shownRects(n).x = barRects(n).x * sy
            shownRects(n).y = barRects(n).y * sy
            shownRects(n).w = barRects(n).w * sy
            shownRects(n).h = barRects(n).h * sy
        Next

        Dim x = position.X
        Dim y = position.Y
        '探す
        Dim hitBar As Integer = 0
        For n As Integer = 0 To shownRects.GetUpperBound(0)
            Dim x1 As Integer = shownRects(n).x
            Dim x2 As Integer = x1 + shownRects(n).w
            Dim y1 As Integer = shownRects(n).y
            Dim y2 As Integer = y1 + shownRects(n).h
            ' The comparisons are strict, so a click exactly on an edge does not count. When
            ' rectangles overlap, the later index wins.
            If x > x1 And x < x2 And y > y1 And y < y2 Then
                hitBar = n
            End If
        Next

        ' A click outside every bar, or on index 0, selects bar 1.
        If hitBar < 1 Then
            hitBar = 1
        End If
        Return hitBar
    End Function


End Class
