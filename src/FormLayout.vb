''' <summary>
''' Shows a modal editor for the layout of one section of song data, drawn as a bitmap whose item
''' frames can be moved, stretched and recoloured. The caller must open it through the ShowDialog
''' overload taking an id and a string array, because Load builds the ClassKFLIBs state from the
''' values stored there. Every button edits kfLib.music or kfLib spacing and then calls MyShowHaro,
''' which redraws the section with a red frame around the selected item and scales it into the
''' picture box. After the dialog returns OK, the caller reads the result back through
''' getSectionImgLayout and getSectionDataEdit.
''' </summary>
Public Class FormLayout
    Dim db As New ClassDataBase
    Dim kfLib As New ClassKFLIBs

    Dim SectionID As Integer
    Dim SongData As String()

    ''' <summary>
    ''' 1-based index of the selected item; kfLib.music is 0-based, so reads use iPosition - 1.
    ''' </summary>
    Dim iPosition = 1
    ''' <summary>
    ''' Pixels moved per click, set to 1, 2 or 3 by the speed radio buttons.
    ''' </summary>
    Dim movingSpeed = 2
    ''' <summary>
    ''' Signed step of the last move; negative for the up button, so MyOperation and TieLine apply
    ''' it with opposite signs.
    ''' </summary>
    Dim moveX = 0
    ''' <summary>
    ''' Either "UpDown" or "LongShort"; decides whether the move buttons shift items or change the
    ''' current item's length.
    ''' </summary>
    Dim flag = "UpDown"
    Dim wColumn = 1
    Dim hRow = 1


    Private Sub FormLayout_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'ウインドウに表示される最小化、最大化ボタンを表示しないにする
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' newStart needs SectionID and SongData, which ShowDialog sets before MyBase.ShowDialog
        ' raises Load.
        newStart()
        LabelSectionID.Text = SectionID
        LabelSpace.Text = kfLib.setSoundSpace(0)
        ' Raises RadioBtnMedium_CheckedChanged, so movingSpeed starts at 2.
        RadioBtnMedium.Checked = True
        setColorBtn()
    End Sub

    ''' <summary>
    ''' Hides the base ShowDialog so the id and data are always stored before Load runs.
    ''' </summary>
    Public Shadows Function ShowDialog(Owner As System.Windows.Forms.IWin32Window, id As Integer, dt As String()) As System.Windows.Forms.DialogResult
        Me.StartPosition = FormStartPosition.CenterScreen
        SectionID = id
        SongData = dt

        Return MyBase.ShowDialog(Owner)
    End Function


    ''' <summary>
    ''' Rebuilds kfLib from SongData for SectionID, selects the first item and draws both the scale
    ''' and the section.
    ''' </summary>
    Private Sub newStart()
        kfLib.ResetKFLIBS(SongData)
        kfLib.setSectionData(SectionID)
        iPosition = 1
        Call showScale()
        LabelSpace.Text = kfLib.setSoundSpace(0)
        LabelBottom.Text = kfLib.setBottomSpace(0)
        Call MyShowHaro()
        Return
    End Sub
    Public Function getSectionImgLayout() As Bitmap
        Return kfLib.getShaku8_Img_layout(SectionID, 0)
    End Function

    Public Function getSectionDataEdit() As String
        Return kfLib.getSectionData()
    End Function

    ''' <summary>
    ''' Resizes both picture boxes to the kfLib.hRow / kfLib.wColumn aspect ratio and draws eleven
    ''' ruler lines hs / 10 apart, starting alternately at x 3 and x 5. Example: width 300 and a
    ''' ratio of 2 give hs 600 and a spacing of 60, so lines fall at y 1, 61, 121 and so on.
    ''' </summary>
    Private Sub showScale()
        Dim x As Integer
        Dim ws As Integer, hs As Double
        Dim bmp As Bitmap
        Dim pen As Pen
        Dim grph As Graphics

        ws = PictureBoxImgSection.Width
        hs = (kfLib.hRow / kfLib.wColumn) * ws
        PictureBoxScale.Height = hs
        PictureBoxImgSection.Height = hs

        bmp = New Bitmap(PictureBoxScale.Width, CInt(hs))

        'Pen作成
        pen = New Pen(Color.Black, 1)

        '作成したBitmapオブジェクトの画像を
        'PictureBox1に表示する
        Dim dY As Integer
        Dim iy As Integer

        ' hs is a Double, so the division is rounded when it is stored in the Integer iy.
        iy = hs / 10
        dY = 1
        grph = Graphics.FromImage(bmp)
        For x = 1 To 5
            grph.DrawLine(pen, 3, dY, ws, dY)
            dY = dY + iy
            grph.DrawLine(pen, 5, dY, ws, dY)
            dY = dY + iy
        Next
        grph.DrawLine(pen, 3, dY, ws, dY)

        grph.Dispose()
        pen.Dispose()
        PictureBoxScale.Image = bmp

    End Sub

    Private Sub MyShowHaro()
        Dim imgShaku8 As Bitmap

        imgShaku8 = kfLib.getShaku8_Img_layout(SectionID, 0)
        ' CheckEditItem disposes the bitmap it is given and returns a new one; showPictureBox then
        ' disposes that one and the box's previous image.
        imgShaku8 = CheckEditItem(imgShaku8, iPosition)
        PictureBoxImgSection.Image = showPictureBox(imgShaku8)

        Return

    End Sub

    ''' <summary>
    ''' Copies imgBar onto a white bitmap and draws a red frame using the y and h of the selected
    ''' item and its width less 4. Callers pass iPosition, so sitem and the geometry refer to the
    ''' same item.
    ''' </summary>
    Private Function CheckEditItem(imgBar As Bitmap, item As Integer) As Bitmap
        Dim sitem As String
        sitem = kfLib.music(iPosition - 1).gakufu
        item = item - 1
        Dim imgWork As Bitmap
        imgWork = New Bitmap(imgBar.Width, imgBar.Height)
        Dim pen As Pen = New Pen(Color.Red, 1)
        Dim x As Integer = 2
        If sitem.indexof("603") >= 0 OrElse sitem.indexof("604") >= 0 Then
            '↖と↗の符号のとき、枠を右寄せで表示する
            x = imgWork.width - kfLib.music(item).w + 2
        End If
        Dim y As Integer = kfLib.music(item).y
        Dim w As Integer = kfLib.music(item).w - 4
        Dim h As Integer = kfLib.music(item).h
        Using grph As Graphics = Graphics.FromImage(imgWork)
            grph.FillRectangle(Brushes.White, 0, 0, imgWork.Width, imgWork.Height)
            grph.DrawImage(imgBar, 0, 0, imgBar.Width, imgBar.Height)
            grph.DrawRectangle(pen, x, y, w, h)
        End Using
        pen.Dispose() : imgBar.Dispose()
        Return imgWork

    End Function


    ''' <summary>
    ''' Sets the box height to its width times hRow / wColumn and draws img0 at full box width.
    ''' Example: a box 300 wide with a ratio of 2 is 600 high; a 400 x 200 image gives hx 150, so it
    ''' fills only the top 150 rows.
    ''' </summary>
    Private Function showPictureBox(img0 As Bitmap) As Bitmap

        Dim hs = (kfLib.hRow / kfLib.wColumn)

        Dim ws = PictureBoxImgSection.Width
        PictureBoxImgSection.Height = ws * hs

        Dim imgWork As Bitmap

        Dim w As Integer, h As Integer
        w = PictureBoxImgSection.Width
        h = PictureBoxImgSection.Height

        imgWork = New Bitmap(w, h) ' 背景画像を直接触らないように作業エリアを作る

        '背景のサイズ比率
        Dim ph = img0.Height / img0.Width '背景のサイズ比率

        Dim hx = w * ph '背景の高さを計算
        If hx < h Then  'ピクチャーボックスの高さより小さかったら
            h = hx      '背景側に合わせる
        End If

        Using grph As Graphics = Graphics.FromImage(imgWork)
            'PictureBoxに表示する
            grph.DrawImage(img0, 0, 0, w, h)
        End Using
        img0.Dispose()
        If PictureBoxImgSection.Image IsNot Nothing Then PictureBoxImgSection.Image.Dispose()
        Return imgWork '完成品を戻す

    End Function

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' For a modal form, Close without setting DialogResult leaves it as Cancel, so the caller
        ' skips reading the edits.
        Me.Close()
    End Sub

    Private Sub btnMinus_Click(sender As System.Object, e As System.EventArgs) Handles btnMinus.Click

        LabelSpace.Text = kfLib.setSoundSpace(-1)
        Call MyShowHaro()

    End Sub

    Private Sub btnPlus_Click(sender As System.Object, e As System.EventArgs) Handles btnPlus.Click

        LabelSpace.Text = kfLib.setSoundSpace(1)
        Call MyShowHaro()
    End Sub

    Private Sub btnMinus2_Click(sender As System.Object, e As System.EventArgs) Handles btnMinus2.Click
        LabelBottom.Text = kfLib.setBottomSpace(-1)
        Call MyShowHaro()

    End Sub

    Private Sub btnPlus2_Click(sender As System.Object, e As System.EventArgs) Handles btnPlus2.Click

        LabelBottom.Text = kfLib.setBottomSpace(1)
        Call MyShowHaro()
    End Sub


    Private Sub ColorBtn(sender As System.Object, e As System.EventArgs) Handles pbColor1.Click, pbColor2.Click, pbColor3.Click, _
    pbColor4.Click, pbColor5.Click, pbColor6.Click, pbColor7.Click, pbColor8.Click, pbColor9.Click, pbColor10.Click, pbColor11.Click, pbColor12.Click
        Dim item As Integer
        Dim picColor As Color
        ' A sender named "pbColor7" splits at "r" into "pbColo" and "7", giving colour index 7;
        ' this relies on late binding of sender.
        item = sender.name.Split("r")(1)
        picColor = kfLib.mycolorRGB(item)
        ' Stores the index, not the Color, on the selected item.
        kfLib.music(iPosition - 1).color = item
        Call MyShowHaro()

    End Sub

    '**************
    ' 配置の操作 *
    '**************
    Private Sub where_up_Click(sender As System.Object, e As System.EventArgs) Handles where_up.Click
        '上ボタンを押す

        iPosition -= 1

        ' Keeps the selection on the first item.
        If iPosition < 1 Then
            iPosition = 1
        End If
        moveX = 0
        ' The move labels and flag follow the newly selected item; an item containing "#" starts
        ' in LongShort mode, and an empty item leaves the previous mode in place.
        If kfLib.music(iPosition - 1).gakufu <> "" Then
            If kfLib.music(iPosition - 1).gakufu.IndexOf("#") >= 0 Then
                btnChange.BackColor = Color.FromArgb(255, 192, 192)
                flag = "LongShort"
                move_up.Text = "長く"
                move_down.Text = "短く"
            Else
                btnChange.BackColor = Color.Gray
                flag = "UpDown"
                move_up.Text = "上へ"
                move_down.Text = "下へ"
            End If
        End If
        Call MyShowHaro()
    End Sub


    Private Sub where_down_Click(sender As System.Object, e As System.EventArgs) Handles where_down.Click
        '下ボタンを押す
        Dim LastPoint = kfLib.music.GetUpperBound(0)
        ' music(iPosition) is the item after the current one; the selection does not advance onto
        ' an item whose text is "0" or past LastPoint.
        If kfLib.music(iPosition).gakufu <> "0" And iPosition < LastPoint Then
            iPosition += 1
        End If

        If kfLib.music(iPosition - 1).gakufu <> "" Then
            If kfLib.music(iPosition - 1).gakufu.IndexOf("#") >= 0 Then
                btnChange.BackColor = Color.FromArgb(255, 192, 192)
                flag = "LongShort"
                move_up.Text = "長く"
                move_down.Text = "短く"
            Else
                btnChange.BackColor = Color.Gray
                flag = "UpDown"
                move_up.Text = "上へ"
                move_down.Text = "下へ"
            End If
        End If

        Call MyShowHaro()
    End Sub

    Private Sub btnChange_Click(sender As System.Object, e As System.EventArgs) Handles btnChange.Click
        ' Only an item containing "#" may switch modes; for any other item the click does nothing.
        If kfLib.music(iPosition - 1).gakufu.IndexOf("#") >= 0 Then
            If flag = "LongShort" Then
                flag = "UpDown"
                move_up.Text = "上へ"
                move_down.Text = "下へ"
            Else
                flag = "LongShort"
                move_up.Text = "長く"
                move_down.Text = "短く"
            End If
        End If

    End Sub

    Private Sub move_up_Click(sender As System.Object, e As System.EventArgs) Handles move_up.Click

        moveX = -movingSpeed
        MyOperation(flag)
        Call MyShowHaro()
    End Sub

    Private Sub move_down_Click(sender As System.Object, e As System.EventArgs) Handles move_down.Click

        moveX = movingSpeed
        MyOperation(flag)
        Call MyShowHaro()
    End Sub

    ''' <summary>
    ''' In UpDown mode, the current item and every later one move by moveX, clamped to y 1. In
    ''' LongShort mode, only the later items move, in the opposite direction, so that they follow
    ''' the length change TieLine makes to the current item.
    ''' </summary>
    Private Sub MyOperation(cond As String)

        Dim currentPosit = iPosition - 1
        If cond = "UpDown" Then
            For i As Integer = 0 To kfLib.music.GetUpperBound(0)
                If i >= currentPosit Then
                    kfLib.music(i).y += moveX
                    If (kfLib.music(i).y <= 1) Then
                        kfLib.music(i).y = 1
                    End If
                End If
            Next

        Else
            For i As Integer = 0 To kfLib.music.GetUpperBound(0)
                If i > currentPosit Then
                    ' Example: "長く" gives moveX -2, pushing later items down 2 while TieLine adds
                    ' 2 to the length.
                    kfLib.music(i).y += -moveX
                    If (kfLib.music(i).y <= 1) Then
                        kfLib.music(i).y = 1
                    End If
                End If
            Next

            Call TieLine(cond)
        End If

    End Sub

    Private Sub btnMinus3_Click(sender As System.Object, e As System.EventArgs) Handles btnMinus3.Click
        Call MyExpandContract("")
        Call MyShowHaro()

    End Sub


    Private Sub btnPlus3_Click(sender As System.Object, e As System.EventArgs) Handles btnPlus3.Click
        Call MyExpandContract("Expand")
        Call MyShowHaro()

    End Sub

    ''' <summary>
    ''' Spreads or packs items by cumulative offsets, leaving the first and last array entries
    ''' untouched. Example with speed 2: items 1, 2 and 3 move 2, 4 and 6 pixels, but an item
    ''' containing "501#" does not increase the step, so the item after it shares its offset.
    ''' </summary>
    Private Sub MyExpandContract(cond As String)
        moveX = movingSpeed
        Dim moveY As Integer = moveX

        If cond = "Expand" Then
            For i As Integer = 1 To kfLib.music.GetUpperBound(0) - 1
                kfLib.music(i).y += moveY
                If kfLib.music(i).gakufu.IndexOf("501#") < 0 Then
                    moveY += moveX
                End If

            Next
        Else
            For i As Integer = 1 To kfLib.music.GetUpperBound(0) - 1
                kfLib.music(i).y -= moveY
                ' Only contraction clamps y at 1; expansion has no upper limit.
                If (kfLib.music(i).y <= 1) Then
                    kfLib.music(i).y = 1
                End If
                If kfLib.music(i).gakufu.IndexOf("501#") < 0 Then
                    moveY += moveX
                End If

            Next
        End If

    End Sub

    Private Sub RadioBtnHigh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioBtnHigh.CheckedChanged
        movingSpeed = 3
    End Sub

    Private Sub RadioBtnMedium_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioBtnMedium.CheckedChanged
        movingSpeed = 2
    End Sub

    Private Sub RadioBtnSlow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioBtnSlow.CheckedChanged
        movingSpeed = 1
    End Sub

    ''' <summary>
    ''' Rewrites the number after "#" in the current item and copies it into h. Example: "X#10" with
    ''' moveX 2 becomes "X#8"; any result below 2 is raised to 2.
    ''' </summary>
    Private Sub TieLine(flag As String)
        If flag = "LongShort" Then
            Dim x = iPosition - 1
            Dim sitem = kfLib.music(x).gakufu
            If Not sitem.indexOf("#") < 0 Then
                Dim wk = sitem.Split("#")
                ' CInt throws if the text after "#" is not numeric.
                Dim st = CInt(wk(1)) - moveX
                If st <= 2 Then
                    st = 2
                End If
                kfLib.music(x).gakufu = wk(0) & "#" & st
                kfLib.music(x).h = st

            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the twelve colour swatches from kfLib.mycolorRGB, using the same indices that ColorBtn
    ''' parses from the control names.
    ''' </summary>
    Private Sub setColorBtn()
        pbColor1.BackColor = kfLib.mycolorRGB(1)
        pbColor2.BackColor = kfLib.mycolorRGB(2)
        pbColor3.BackColor = kfLib.mycolorRGB(3)
        pbColor4.BackColor = kfLib.mycolorRGB(4)
        pbColor5.BackColor = kfLib.mycolorRGB(5)
        pbColor6.BackColor = kfLib.mycolorRGB(6)
        pbColor7.BackColor = kfLib.mycolorRGB(7)
        pbColor8.BackColor = kfLib.mycolorRGB(8)
        pbColor9.BackColor = kfLib.mycolorRGB(9)
        pbColor10.BackColor = kfLib.mycolorRGB(10)
        pbColor11.BackColor = kfLib.mycolorRGB(11)
        pbColor12.BackColor = kfLib.mycolorRGB(12)

    End Sub

End Class
