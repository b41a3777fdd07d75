' Edits one section of a song in a modal dialog. ShowDialog stores the section number and song
' lines, and opening the form raises Load, which hands the form to kfLib and myPiano and runs
' newStart to fill the views. The numbered picture-box families (KindBox, MarkBox, EditBox,
' ShowBox, pBox) share click handlers, which read the number after the "x" in the control name.
' Shared fields carry the selection between handlers: KindBoxID picks the mark list, EditBoxID the
' edited row, and EditOtoID the position within that row. Save closes with OK; Cancel simply
' closes.
Partial Public Class FormEdit
    Inherits System.Windows.Forms.Form

    Private Sub FormEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ControlBox = False
        Me.Text = "楽譜の編集　第" & SectionID & "小節"
        LabelEditX.Text = SectionID
        Me.Height = 850
        Me.Width = 900
        ' Set before newStart runs, so both objects already refer to this form during it.
        kfLib.editForm = Me
        myPiano.editForm = Me

        newStart()

    End Sub

    ''' <summary>
    ''' SectionID and SongData must be set before MyBase.ShowDialog, because showing the form raises
    ''' Load, whose newStart reads them.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As IWin32Window,
                                            ByVal id As Integer,
                                            ByVal dt() As String) As DialogResult
        '表示位置を指定する
        Me.StartPosition = FormStartPosition.CenterScreen

        SectionID = id
        SongData = dt

        Return MyBase.ShowDialog(Owner)

    End Function

    Private Sub newStart()

        ' The song data is reloaded before the section is selected, so every opening starts from
        ' the lines passed to ShowDialog.
        kfLib.ResetKFLIBS(SongData)

        kfLib.setSectionData(SectionID)

        ' Every opening starts on kind 1, matching the mark boxes filled next.
        KindBoxID = 1
        setMarkBox(KindBoxID)

        ' プロ１単独でも強弱域でも同じ調、八分音符の調を求めて、セットする
        Dim key
        Dim shaku8key
        key = CInt(kfLib.key)
        shaku8key = CInt(kfLib.shaku8key)
        setComboBox(key, shaku8key)

        kfLib.showEditBox()

        ' EditBoxID and EditOtoID keep whatever values they already hold here; they change only
        ' through clicks.
        kfLib.showEditShowBox(SectionID, 2, EditBoxID, EditOtoID)

        showKenbanEditSound()

    End Sub

    Public Function getSectionImgEdit() As Bitmap
        Return kfLib.getSectionImg(SectionID, 0)
    End Function

    Public Function getSectionDataEdit() As String
        Return kfLib.getSectionData()
    End Function

    Public Function resetProperty(ByVal dt() As String) As Array

        Return kfLib.getSongDataNewProperty(dt)

    End Function

    Private Sub setMarkBox(ByVal id As String)
        Dim markBoxSize As Integer = 15

        Dim ListData = db.GetItemList(id)

        ' An upper bound above 0 needs at least two items, so a list of one item, or an empty one,
        ' leaves the boxes as they were.
        If (ListData.GetUpperBound(0)) > 0 Then

            Dim kBoxCnt As Integer
            Dim pBox
            Dim pImg As Bitmap

            ' 全部、標識無しにする
            For kBoxCnt = 1 To markBoxSize
                pBox = MarkBox(kBoxCnt)
                pImg = WhitePicBox(pBox)
                pBox.Image = pImg
            Next

            ' その楽器用の標識を設定する
            For kBoxCnt = 0 To ListData.GetUpperBound(0)

                Dim markNo As Integer
                markNo = ListData(kBoxCnt)
                pBox = MarkBox(kBoxCnt + 1)

                Dim fuName As String
                Dim fuBmp As Bitmap

                fuName = db.FugouName(markNo)
                fuBmp = db.FugouBitmap(fuName)
                pBox.Image = fuBmp

            Next

        End If


    End Sub

    Private Sub MarkBox_Click(sender As Object, e As EventArgs) Handles MarkBox15.Click, MarkBox14.Click, MarkBox13.Click, MarkBox12.Click, MarkBox11.Click, MarkBox10.Click, MarkBox9.Click, MarkBox8.Click, MarkBox7.Click, MarkBox6.Click, MarkBox5.Click, MarkBox4.Click, MarkBox3.Click, MarkBox2.Click, MarkBox1.Click

        Dim ListData = db.GetItemList(KindBoxID)
        ' The name gives a 1-based box number, so MarkBox3 splits into "MarkBo" and "3", and picks
        ' ListData(2).
        Dim markCnt = CInt(sender.name.Split("x")(1)) - 1

        ' Clicks on boxes past the end of the current kind's list are ignored.
        If markCnt <= ListData.GetUpperBound(0) Then
            Dim newFuID = ListData(markCnt)
            kfLib.editSectionData(EditBoxID, newFuID)
            kfLib.showEditBox()
            kfLib.showEditShowBox(SectionID, 2, EditBoxID, EditOtoID)
        End If

    End Sub

    ''' <summary>
    ''' The selected index is the key plus an offset: key 0 selects index 7 ("0"), and key -2
    ''' selects index 5 ("♭2"). The second combo is offset by 10, so -3 selects index 7 ("-3"). Keys
    ''' outside -7..7 or -10..4 give an index outside the list.
    ''' </summary>
    Public Sub setComboBox(ByVal baseKey As Integer, shaku8key As Integer)

        Me.ComboBoxKey.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBoxShaku8Key.DropDownStyle = ComboBoxStyle.DropDownList

        Dim cItems1()
        cItems1 = New String() {"♭7", "♭6", "♭5", "♭4", "♭3", "♭2", "♭1", "0", "♯1", "♯2", "♯3", "♯4", "♯5", "♯6", "♯7"}

        Dim cItems2()
        cItems2 = New String() {"-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4"}

        ComboBoxKey.Items.AddRange(cItems1)
        ComboBoxShaku8Key.Items.AddRange(cItems2)

        ComboBoxKey.SelectedIndex = 7 + baseKey
        ComboBoxShaku8Key.SelectedIndex = 10 + shaku8key

    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Setting OK before Close lets the ShowDialog caller tell Save from Cancel, which closes
    ''' without setting it.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' 別記念に、キャンセルしないで閉じる
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub KindBox_Click(sender As Object, e As EventArgs) Handles KindBox15.Click, KindBox14.Click, KindBox13.Click, KindBox12.Click, KindBox11.Click, KindBox10.Click, KindBox9.Click, KindBox8.Click, KindBox7.Click, KindBox6.Click, KindBox5.Click, KindBox4.Click, KindBox3.Click, KindBox2.Click, KindBox1.Click

        Dim w = sender.name.Split("x")
        ' The number after "x" becomes the new kind, so later MarkBox clicks read this kind's
        ' list.
        KindBoxID = w(1)
        showMarks(KindBoxID)

    End Sub

    Private Sub showMarks(ByVal id As Integer)

        ' The same two-item test as setMarkBox applies, but these boxes are cleared to Nothing
        ' instead of to a white bitmap.
        Dim ListData = db.GetItemList(id)

        '楽器の初期設定
        If (ListData.GetUpperBound(0)) >= 1 Then

            '初期設定　すべてクリア
            Dim cBoxCnt As Integer
            For cBoxCnt = 1 To 15
                MarkBox(cBoxCnt).Image = Nothing
            Next

            '該当レイヤーの表示
            For i As Integer = 0 To ListData.GetUpperBound(0)
                Dim markNo As Integer
                markNo = ListData(i)
                Dim pBox = MarkBox(i + 1)
                Dim img = db.FugouBitmap(db.FugouName(markNo))
                pBox.Image = img
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns a new white bitmap the size of pBox. The Graphics is disposed in Finally, and the
    ''' caller owns the bitmap.
    ''' </summary>
    Private Function WhitePicBox(ByVal pBox As PictureBox) As Bitmap

        Dim x = pBox.Width
        Dim y = pBox.Height

        ' 新しいビットマップオブジェクト（透過色付き）を作成する
        Dim canvas As Bitmap
        canvas = New Bitmap(x, y)

        ' ビットマップオブジェクトを描画するためのオブジェクトを生成する
        Dim dc
        dc = Graphics.FromImage(canvas)

        Try
            ' 白背景を描き込む
            dc.FillRectangle(Brushes.White, 0, 0, x, y)

        Finally
            ' 後始末
            If dc IsNot Nothing Then dc.Dispose()
        End Try

        Return canvas

    End Function


    ''' <summary>
    ''' Picking a row highlights its bar and puts the position back at 1.
    ''' </summary>
    Private Sub EditBox_Click(sender As Object, e As EventArgs) Handles EditBox15.Click, EditBox14.Click, EditBox13.Click, EditBox12.Click, EditBox11.Click, EditBox10.Click, EditBox9.Click, EditBox8.Click, EditBox7.Click, EditBox6.Click, EditBox5.Click, EditBox4.Click, EditBox3.Click, EditBox2.Click, EditBox1.Click

        Dim w = sender.name.Split("x")
        EditBoxID = CInt(w(1))

        SetEditBarBox(EditBoxID)

        EditOtoID = 1
        kfLib.showEditShowBox(SectionID, 2, EditBoxID, EditOtoID)

        showKenbanEditSound()

    End Sub

    Private Sub SetEditBarBox(ByVal id)

        Dim i As Integer
        For i = 1 To 15
            ' Every bar is reset to white first, so only the chosen row stays red.
            EditBarBox(i).BackColor = Color.White
        Next

        EditBarBox(id).BackColor = Color.Red

    End Sub

    Private Sub ShowBox_Click(sender As Object, e As EventArgs) Handles ShowBox15.Click, ShowBox14.Click, ShowBox13.Click, ShowBox12.Click, ShowBox11.Click, ShowBox10.Click, ShowBox9.Click, ShowBox8.Click, ShowBox7.Click, ShowBox6.Click, ShowBox5.Click, ShowBox4.Click, ShowBox3.Click, ShowBox2.Click, ShowBox1.Click

        ' Only the row being edited responds to up or down moves.
        Dim cnt = CInt(sender.name.Split("x")(1))

        If cnt = EditBoxID Then

            Dim w = sender.PointToClient(Cursor.Position)
            Dim x = w.X
            Dim y = w.Y

            Dim Click_Position = "up"
            ' The click point is in the box's own coordinates, so a click below y 120 moves the
            ' position forward. From position 3, a click at y 50 gives 2, which calcOnteiPosition
            ' then adjusts.
            If y > 120 Then
                Click_Position = "down"
            End If

            If Click_Position = "up" Then
                EditOtoID -= 1
            Else
                EditOtoID += 1
            End If
            EditOtoID = kfLib.calcOnteiPosition(EditBoxID, EditOtoID)

            kfLib.showEditShowBox(SectionID, 2, EditBoxID, EditOtoID)

        End If

        ' Runs even when the clicked box is not the edited row, redrawing the keyboard for the
        ' current position.
        showKenbanEditSound()

    End Sub

    Private Sub showKenbanEditSound()

        ' Reads the sound at the edited row and position, then finds its index in the list
        ' returned by kenban48Harotu.
        Dim iSound = Int(kfLib.getEditFugouData(EditBoxID, EditOtoID))
        Dim htAry = myPiano.kenban48Harotu(kfLib.shaku8key)

        Dim ii As Integer
        Dim ikey As Integer = 0

        For ii = 0 To htAry.GetUpperBound(0)
            ' The last matching index wins, and no match leaves ikey at 0.
            If htAry(ii) = iSound Then
                ikey = ii
            End If
        Next

        myPiano.iSoundRed = iSound
        myPiano.iKenbanRed = ikey

        myPiano.SetPiano(kfLib.key, kfLib.shaku8key)
        myPiano.setGosenFig(kfLib.shaku8key)

    End Sub

    Private Sub Piano_Click(sender As Object, e As EventArgs) Handles pBox1.Click, pBox38.Click, pBox55.Click, pBox56.Click, pBox57.Click, pBox58.Click, pBox59.Click, pBox60.Click, pBox61.Click, pBox62.Click, pBox63.Click, pBox64.Click, pBox65.Click, pBox66.Click, pBox67.Click, pBox68.Click, pBox69.Click, pBox70.Click, pBox51.Click, pBox52.Click, pBox54.Click, pBox53.Click, pBox50.Click, pBox47.Click, pBox48.Click, pBox46.Click, pBox45.Click, pBox44.Click, pBox43.Click, pBox42.Click, pBox41.Click, pBox37.Click, pBox34.Click, pBox36.Click, pBox40.Click, pBox39.Click, pBox35.Click, pBox33.Click, pBox32.Click, pBox30.Click, pBox31.Click, pBox29.Click, pBox28.Click, pBox26.Click, pBox27.Click, pBox25.Click, pBox24.Click, pBox23.Click, pBox22.Click, pBox21.Click, pBox20.Click, pBox18.Click, pBox19.Click, pBox17.Click, pBox16.Click, pBox15.Click, pBox14.Click, pBox12.Click, pBox13.Click, pBox11.Click, pBox10.Click, pBox9.Click, pBox8.Click, pBox7.Click, pBox6.Click, pBox5.Click, pBox4.Click, pBox3.Click, pBox2.Click

        ' pBox38 splits into "pBo" and "38", so getSoundID(38) is asked for its sound.
        Dim cBox = CInt(sender.name.Split("x")(1))

        Dim sndID = myPiano.getSoundID(cBox)

        ' A sound ID of 0 leaves the section unchanged.
        If sndID <> 0 Then
            ' music is indexed from 0 while EditBoxID counts from 1, so EditBox3 edits music(2).
            Dim setBoxID = EditBoxID - 1

            Dim w = kfLib.music(setBoxID).gakufu
            Dim q = kfLib.editGakufuFugou_sound(w, EditOtoID, sndID)
            kfLib.music(setBoxID).gakufu = q

            kfLib.showEditShowBox(SectionID, 2, EditBoxID, EditOtoID)
            ' After the write the position moves one step forward and goes through
            ' calcOnteiPosition. Redrawing again shows the cursor on the next note, ready for the
            ' next key.
            EditOtoID += 1

            EditOtoID = kfLib.calcOnteiPosition(EditBoxID, EditOtoID)

            kfLib.showEditShowBox(SectionID, 2, EditBoxID, EditOtoID)
        End If

    End Sub

End Class
