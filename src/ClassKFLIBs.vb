' ClassKFLIBs keeps one song's layout in memory and renders it as a page of shakuhachi notation. A
' song is a string array: slots 0 to 18 hold properties, and each later slot holds one bar string
' of the form "newLastSound:soundSpace:bottomSpace$y:w:h:color%gakufu;...". ResetKFLIBS must run
' first. It loads the properties and the bar strings into fields, then builds barXYWH and
' barSound. setSectionData then decodes one bar into music(), and getGakufuALL walks every section
' from 1 upward to draw the whole page and rebuild the song data.
Partial Public Class ClassKFLIBs
    ''' <summary>
    ''' The bar editor whose boxes this class fills; FormEdit assigns it before any member uses it.
    ''' </summary>
    Public editForm As FormEdit
    ''' <summary>
    ''' Supplies the fugou names and images that getTextImg looks up by index.
    ''' </summary>
    Dim db As New ClassDataBase

    Dim delFacX = 0.055
    Dim delFacY = 0.06

    Public PictureBoxWidth = 352
    Public PictureBoxHeight = 502
    Dim paperFac = 1.0

    ''' <summary>
    ''' Field initializers run in declaration order, so paperFac (1.0) is already set here; changing
    ''' paperFac scales both paper dimensions.
    ''' </summary>
    Public wPaper As Integer = 688 * paperFac 'A4paper 210mm X297mm  (210/25.4*72, 297/25.4*72)  1Ҳ=25.4mm
    Public hPaper As Integer = 982 * paperFac

    Dim maxRow As Integer = 100
    Dim maxFugou As Integer = 15

    Public xZero As Integer

    Public music() As formatGakufu

    Dim xDelRightComment = 10
    Dim newLastSound As Integer
    Dim soundSpace As Integer
    Private bottomSpace = 0


    Dim previousSound As Integer

    Dim barSound() As String
    ''' <summary>
    ''' maxRow is 100, so this has 101 slots (0 to 100); ResetKFLIBS fills it from song slot 19
    ''' onward.
    ''' </summary>
    Public allGakufu(maxRow) As String
    ''' <summary>
    ''' An empty bar: header 0:1:0, then one fugou with y, w and h of 0, color 1 and gakufu "0". It
    ''' fills unused bars, and nMaxGakufu treats any bar containing it as unused.
    ''' </summary>
    Dim shaku00 = "0:1:0$0:0:0:1%0"
    Dim tieInitLength = 20

    Public barXYWH() As String
    Public wColumn As Integer
    Public hRow As Integer
    Public hColumn As Integer
    'some member of song

    Public nColumn As String
    Public nRow As String 'exp = "9"
    Public key As String     'exp = "4" (G#)
    Public shaku8key As String
    Public page As String    'exp = "4"
    Public gassou As String  'exp = "0:1 = wa:sa" "0:1" = "0 wa, 1 sa"    
    Public writetitle As String 'tag shichuを書き込む "Yes", "Not"
    Public title As String    'Song title  exp = "X----------" left top
    Public subtitle1 As String  'subtitle 1 上のタイトルの下exp = "y-----------" left top
    Public subtitle2 As String  'subtitle 2 要らないpp---" left bottom
    Public autoKanOtu As String
    'repeat mark
    Public rmA = "a1,a2"
    Public rmB = "a1,a1,a2"
    Public rmC = "a1,a2"
    Public rmD = "a1,a2"
    Public rmE = "a1,a2"
    Public rmF = "a1,a2"
    Public rmG = "a1,a2"
    Public rmH = "a1,a2"

    Dim maxProperty As Integer = 18

    Public shaku8Img As Bitmap
    Public shaku8Data() As String

    ''' <summary>
    ''' Builds a blank song of 119 slots: default properties in 0 to 18 and shaku00 in every bar
    ''' slot. Slot 19 (row 0) then gets the fugou "101", and slot 20 (row 1) gets the fugou list in
    ''' txtSection.
    ''' </summary>
    Public Function startSongData() As Array
        'no note yet
        '9:5:0:0:1REWindTemp
        Dim songData(maxProperty + maxRow) As String
        songData(0) = "9"
        songData(1) = "5"
        songData(2) = "0"
        songData(3) = "0"
        songData(4) = "1"
        songData(5) = "No"
        songData(6) = "Yes"
        songData(7) = "赤とんぼ"
        songData(8) = "作詞　富士山太郎"
        songData(9) = "作曲　山田太郎"
        songData(10) = "Yes"
        songData(11) = "a1,a2"
        songData(12) = "a1,a1,a2"
        songData(13) = "a1,a2"
        songData(14) = "a1,a2"
        songData(15) = "a1,a2"
        songData(16) = "a1,a2"
        songData(17) = "a1,a2"
        songData(18) = "a1,a2"

        Dim tempText(10) As String
        tempText(0) = "0:0:0:1%9?13:15"

        Dim txt = ""
        Dim txtSection = ""
        Dim i As Integer
        ' Joins tempText entries with ";" (the separator goes only before the second and later
        ' entries), which matches the split in setSectionData; with bound 0 the result is just
        ' tempText(0).
        For i = 0 To 0
            txtSection = txtSection & txt & tempText(i)
            txt = ";"
        Next

        For i = maxProperty + 1 To songData.GetUpperBound(0)
            songData(i) = shaku00
        Next

        '0 section  1 onpu
        Dim scr0
        scr0 = "0:1:0$"

        songData(maxProperty + 1) = scr0 & "0:0:0:1%101"
        'section No 1
        songData(maxProperty + 2) = scr0 & txtSection
        Return songData
    End Function

    Public Function get_maxFugou() As Integer
        Return maxFugou
    End Function

    Public Function get_wPaper() As Integer
        Return wPaper
    End Function

    Public Function get_hPaper() As Integer
        Return hPaper
    End Function

    ''' <summary>
    ''' Returns the upper bound, not the count: with 5 entries (0 to 4), getGakufuALL draws sections
    ''' 1 to 4.
    ''' </summary>
    Public Function get_nSection()
        Return barXYWH.GetUpperBound(0)
    End Function

    Public Function get_barXYWH() As Array
        Return barXYWH
    End Function

    ''' <summary>
    ''' Adds the delta and clamps at zero, e.g. soundSpace 1 with delSpace -3 gives -2, stored as 0.
    ''' </summary>
    Public Function setSoundSpace(delSpace As Integer) As Integer
        soundSpace += delSpace
        If soundSpace < 0 Then soundSpace = 0
        Return soundSpace
    End Function

    Public Function setBottomSpace(delSpace As Integer) As Integer
        bottomSpace += delSpace
        If bottomSpace < 0 Then bottomSpace = 0
        Return bottomSpace
    End Function

    ''' <summary>
    ''' Writes the fields into dt(0) to dt(18) in exactly the order ResetKFLIBS reads them, so the
    ''' two stay symmetric. The caller's array is changed in place and also returned.
    ''' </summary>
    Public Function getSongDataNewProperty(dt() As String) As Array
        dt(0) = nColumn
        dt(1) = nRow

        dt(2) = key
        dt(3) = shaku8key
        dt(4) = page
        dt(5) = gassou
        dt(6) = writetitle
        dt(7) = title
        dt(8) = subtitle1
        dt(9) = subtitle2
        dt(10) = autoKanOtu

        dt(11) = rmA
        dt(12) = rmB
        dt(13) = rmC
        dt(14) = rmD
        dt(15) = rmE
        dt(16) = rmF
        dt(17) = rmG
        dt(18) = rmH

        getSongDataNewProperty = dt
    End Function

    Public Function NewWhitePaper() As Bitmap
        Dim bmp As New Bitmap(wPaper, hPaper)
        Using gr As Graphics = Graphics.FromImage(bmp)
            gr.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Same white fill as NewWhitePaper, but at any requested size.
    ''' </summary>
    Public Function paperWH(w As Integer, h As Integer) As Bitmap
        Dim bmp As New Bitmap(w, h)
        Using gr As Graphics = Graphics.FromImage(bmp)
            gr.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Any row of allGakufu beyond the bar slots in dt keeps the value from an earlier call. More
    ''' than 101 bar slots would run past allGakufu's bound and throw.
    ''' </summary>
    Public Sub ResetKFLIBS(dt() As String)
        nColumn = dt(0)
        nRow = dt(1)

        key = dt(2)
        shaku8key = dt(3)
        page = dt(4)
        gassou = dt(5)
        writetitle = dt(6)
        title = dt(7)
        subtitle1 = dt(8)
        subtitle2 = dt(9)
        autoKanOtu = dt(10)

        rmA = dt(11)
        rmB = dt(12)
        rmC = dt(13)
        rmD = dt(14)
        rmE = dt(15)
        rmF = dt(16)
        rmG = dt(17)
        rmH = dt(18)

        Dim row = 0
        For i As Integer = maxProperty + 1 To dt.GetUpperBound(0)
            allGakufu(row) = dt(i)
            row += 1
        Next

        ' Runs only after allGakufu is refilled, so the layout and the sound list reflect the new
        ' bars.
        calcXYWH()
        barSound = getLastSoundList(allGakufu)
    End Sub

    ''' <summary>
    ''' Returns the highest row that does not contain shaku00 and has fewer than maxFugou "%0;"
    ''' sequences, or 0 if none qualify. Replacing "%0;" with "%0" removes one character per
    ''' occurrence, so the length difference is the occurrence count. Unset rows compare equal to ""
    ''' in VB and are skipped.
    ''' </summary>
    Public Function nMaxGakufu() As Integer
        Dim maxSection = 0

        Dim gakufu As String

        Dim txt = shaku00

        For i As Integer = 0 To allGakufu.GetUpperBound(0)

            gakufu = allGakufu(i)
            If gakufu <> "" Then
                Dim innerData As String = Replace(gakufu, "%0;", "%0")
                Dim nFugou = gakufu.Length - innerData.Length

                If gakufu.IndexOf(txt) < 0 And nFugou < maxFugou Then
                    maxSection = i
                End If
            End If
        Next
        Return maxSection
    End Function

    Public Sub setSectionData(id As Integer)    'id for section index from 0
        ' Without an early exit, an empty row would fail at data0(1) because it has no "$".
        If allGakufu(id) = "" Then Exit Sub

        ' Uses barSound from ResetKFLIBS, so that must have run first.
        previousSound = getPreviousSound(barSound, id, gassou, nRow)

        Dim gakufu = allGakufu(id)
        Dim data0 = gakufu.Split("$")
        ' For "0:1:0$0:0:0:1%9?13:15" this gives newLastSound 0, soundSpace 1 and bottomSpace 0,
        ' then music(0) with y 0, w 0, h 0, color 1 and gakufu "9?13:15".
        Dim soundSpace0 = data0(0).Split(":")
        newLastSound = soundSpace0(0)
        soundSpace = soundSpace0(1)
        bottomSpace = CInt(soundSpace0(2))

        ' Sizes music to 16 entries (0 to 15). A bar with more than 16 ";"-separated fugou would
        ' throw in the loop below.
        ReDim music(maxFugou)

        ' Slots beyond the bar's own fugou count are left as zeros with color 1 rather than
        ' entries from the previous bar.
        resetMusic()

        Dim data = data0(1).Split(";")
        For i As Integer = 0 To data.GetUpperBound(0)
            Dim data1 = data(i).Split("%")
            Dim property0 = data1(0).Split(":")

            music(i).y = property0(0)
            music(i).w = property0(1)
            music(i).h = property0(2)
            music(i).color = property0(3)
            music(i).gakufu = data1(1)
        Next

    End Sub

    Private Sub resetMusic()
        For i As Integer = 0 To music.GetUpperBound(0)
            music(i).y = 0
            music(i).w = 0
            music(i).h = 0
            music(i).color = 1
            music(i).gakufu = 0
        Next
    End Sub

    ''' <summary>
    ''' Section 0 is never drawn. For each section the steps run in order: decode the bar, read it
    ''' back, lay out its image, write the result into dt, then paste it onto the page. The final
    ''' page and data end up in shaku8Img and shaku8Data.
    ''' </summary>
    Public Sub getGakufuALL(dt() As String)

        ResetKFLIBS(dt)
        Dim paper = NewWhitePaper()
        paper = writePageTitle(paper)
        Dim ypaper = 0

        For i As Integer = 1 To get_nSection()
            setSectionData(i)
            Dim data = getSectionData()

            Dim gakufuImg = getShaku8_Img_layout(i, ypaper)
            dt = renewGakufuData(dt, i, data)

            paper = getGakufuBitmap(paper, gakufuImg, i)

        Next

        shaku8Img = paper
        shaku8Data = dt

    End Sub

    ''' <summary>
    ''' Recomputes previousSound for isection before drawing, because the drawing routines use this
    ''' shared field.
    ''' </summary>
    Public Function getSectionImg(isection As Integer, colorKind As Integer) As Bitmap
        previousSound = getPreviousSound(barSound, isection, gassou, nRow)
        Return getShaku8_Img(colorKind)
    End Function

    Public Function getShaku8_Img_layout(isection As Integer, colorXX As Integer) As Bitmap
        previousSound = getPreviousSound(barSound, isection, gassou, nRow)
        Return getShaku8ImgLayout(colorXX)
    End Function

    Private Function getTextImg(gFugou As String, iColor As Integer) As Bitmap
        Dim h As Integer = 10
        Dim data0 = gFugou.Split("@")
        Dim fugouIndex As Integer = data0(0)

        Dim fugouName = db.FugouName(fugouIndex)
        Dim internal = db.Shaku8Img(fugouName)

        Dim txt = ""
        If fugouName.Indexof("text") >= 0 Then
            If fugouName.Indexof("H") >= 0 Then  'comment  H
                txt = data0(1)
                If txt = "" Then txt = "コメントH"
                internal = getTextImgHorizontal(txt, iColor, h)

                getTextImg = internal
                Exit Function

            ElseIf fugouName.Indexof("V") >= 0 Then  'comment  V
                txt = data0(1)

                If txt = "" Then txt = "コメントV"
                internal = getTextImgVertical(txt, iColor, h)

                getTextImg = internal
                Exit Function

            ElseIf fugouName.Indexof("B") >= 0 Then  '速度標語
                txt = data0(1)

                If txt = "" Then txt = "123"
                internal = getTextSpeedImg(txt, iColor, h)

                getTextImg = internal
                Exit Function

            ElseIf fugouName.Indexof("S") >= 0 Then  'rightsmooth
                internal = My.Resources.textrightsmooth
                internal = ChangeSizeImg(internal, 0.7, 0.7)
                getTextImg = internal
                Exit Function

            ElseIf fugouName.Indexof("I") >= 0 Then
                internal = My.Resources.mark105
                internal = ChangeSizeImg(internal, 0.4, 0.4)
                getTextImg = internal
                Exit Function

            End If
        End If

        ' Indexes 611 to 619 map to vertical tempo words; any other index reaching here renders an
        ' empty vertical text image.
        Select Case fugouIndex

            Case 611
                txt = "徐"

            Case 612
                txt = "少徐"

            Case 613
                txt = "漸次徐"

            Case 614
                txt = "倍徐"

            Case 615
                txt = "中庸"

            Case 616
                txt = "漸次速"

            Case 617
                txt = "小速"

            Case 618
                txt = "速"

            Case 619
                txt = "もとの速さ"
        End Select

        internal = getTextImgVertical(txt, iColor, h)
        getTextImg = internal

    End Function
End Class
