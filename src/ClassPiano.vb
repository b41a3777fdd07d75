' Builds the images for the edit form's PianoBox controls from three per-key arrays indexed 0 to
' nKenban. SetPiano fills these arrays, draws keys 1–48 as piano keys, and draws keys 50–nKenban
' as name images fetched from db. getSoundID reads the shared kHarotu array, so SetPiano must run
' first, with editForm already assigned.
Partial Public Class ClassPiano
    Public editForm As FormEdit
    Dim db As New ClassDataBase
    Dim kfLib As New ClassKFLIBs

    Dim nKenban = 70
    Private kHarotu() As Integer
    Private kColor() As Integer
    Private kKeyMark() As Integer
    Private kKeyMark0() As Integer

    Dim colorOtu = Color.LightSeaGreen
    Dim colorKan = Color.Black
    Dim colorKey = Brushes.Green
    Dim colorDoremi = Brushes.Black
    Dim Line5Sen = New Pen(Color.Red, 1)
    Dim colorVerticalLine As Pen = New Pen(Color.SkyBlue, 2)

    Public iSoundRed = 0
    Public iKenbanRed = 0
    Public gosenOtoKenbanLine = True

    Public Function getSoundID(kenbanX As Integer) As Integer
        Return kHarotu(kenbanX)
    End Function
    '鍵盤に記号や色をセットする
    Public Sub SetPiano(BaseKey0 As Integer, Shaku8Key0 As Integer)

        kHarotu = kenban48Harotu(Shaku8Key0)
        kColor = kenban48Color()

        ' Each call builds a new array, so kKeyMark0 keeps every mark while kKeyMark is cleared
        ' below.
        kKeyMark0 = kenban48KeyMark(BaseKey0, Shaku8Key0)
        kKeyMark = kenban48KeyMark(BaseKey0, Shaku8Key0)
        '白鍵の線を消す'黒鍵の記号も消してない
        For i As Integer = 1 To kKeyMark.GetUpperBound(0)
            ' Keys that produce no sound (value 0) lose their mark, so setPianoImg receives 0 for
            ' them.
            If kHarotu(i) = 0 Then kKeyMark(i) = 0
        Next

        For i0 As Integer = 1 To 48
            Dim KeyMark = kKeyMark(i0)
            Dim Kenban8Halfone = kHarotu(i0)
            Dim Kenban8Color = kColor(i0)
            With editForm.PianoBox(i0)
                .Image = setPianoImg(.Width, .Height, Kenban8Halfone, KeyMark, Kenban8Color)
            End With
        Next
        ' Index 49 is never drawn; boxes 50 to nKenban show name images instead of keys.
        Const k As Integer = 50
        For i As Integer = k To nKenban
            Dim kenbanHalfone = kHarotu(i)
            With editForm.PianoBox(i)
                Dim W = .Width
                Dim H = .Height
                ' For these indices kHarotu(i) equals i, so the key index itself is the name
                ' lookup value.
                Dim S8Name = db.Shaku8Name(kenbanHalfone)
                .Image = getS8Img20(W, H, S8Name)
            End With
        Next
    End Sub
    Function kenban48Harotu(shaku8Key As Integer) As System.Array
        Dim res(nKenban) As Integer
        For i As Integer = 0 To res.GetUpperBound(0)
            res(i) = 0
        Next
        '3 8 3 8 3 8 8  '反対'併せ'13 14 16 17 18 20 22
        '23 24 26 27 28 30 32 33 34 36 38 39 40 42 44 45 46 48 50 51 52 54 56 57 58 60
        Dim a = (12 + shaku8Key)
        For i As Integer = 1 To 32
            a += 1
            ' Positions outside 0–48 are dropped. With shaku8Key 5 the last value would fall on 49
            ' and is discarded.
            If a >= 0 And a <= 48 Then
                res(a) = i
            End If
        Next
        ' Indices 50 to nKenban map to themselves, which SetPiano relies on for the name images.
        For i As Integer = 50 To nKenban
            res(i) = i
        Next
        Return res
    End Function
    Private Function kenban48Color() As System.Array
        Dim res(nKenban) As Integer
        For i As Integer = 0 To res.GetUpperBound(0)
            res(i) = 0
        Next
        ' Only keys 1–48 are colored, 1 for white and 2 for black; index 0 and 49 onward stay 0.
        For i As Integer = 1 To 48
            If KenbanColor(i) Then
                res(i) = 2
            Else
                res(i) = 1
            End If
        Next
        Return res
    End Function

    Private Function kenban48KeyMark(myBaseKey As Integer, shaku8Key As Integer) As System.Array
        Dim res(nKenban) As Integer
        For i As Integer = 0 To res.GetUpperBound(0)
            res(i) = 0
        Next
        Dim bKeyList As Object
        bKeyList = db.GetBaseKey(myBaseKey)
        Dim ikenSu = 0
        ' Four passes of 12 cover keys 1–48. i is the position within the octave: 2 if it appears
        ' in the base key list, otherwise 1.
        For r As Integer = 1 To 4
            For i As Integer = 1 To 12
                ikenSu += 1
                If Array.IndexOf(bKeyList, i) < 0 Then
                    res(ikenSu) = 1
                Else
                    res(ikenSu) = 2
                End If
            Next
        Next
        Return res
    End Function


    Private Function setPianoImg(W As Integer, H As Integer, shakuX As Integer, BaseKey As Integer, kenbanColor As Integer) As Bitmap
        Dim Bitmap1 = New Bitmap(W, H)

        ' A key with no sound gets a plain fill, white for color 1 and black otherwise.
        If shakuX = 0 Then
            Using g = Graphics.FromImage(Bitmap1)
                If kenbanColor = 1 Then
                    g.FillRectangle(Brushes.White, 0, 0, W, H)
                Else
                    g.FillRectangle(Brushes.Black, 0, 0, W, H)
                End If
                Return Bitmap1
            End Using
        Else
            Dim S8Name = db.Shaku8Name(shakuX)
            Return getPianoImg(W, H, kenbanColor, BaseKey, S8Name)
        End If
    End Function

    Private Function getS8Img20(W As Integer, H As Integer, S8Name As String) As Bitmap

        Dim Bitmap1 = New Bitmap(W, H)
        ' S8Name must contain a comma, with a colon before it, or the indexing below throws.
        Dim NameStr() As String = S8Name.Split(","c)
        Dim BaseName() As String = NameStr(0).Split(":"c)
        Dim ImgName = NameStr(1)

        Dim name0 = BaseName(0)
        Dim name1 = BaseName(1)

        Dim ImgOriginal As Bitmap = db.Shaku8Img(ImgName)
        Dim ImgW0 = ImgOriginal.Width
        Dim ImgH0 = ImgOriginal.Height

        Dim Scale = 0.7
        ' This centres the scaled image horizontally. For example, W 40 and image width 20 give 20
        ' − 7 = 13; the top sits at 10% of the height.
        Dim imgX = CInt(W * 0.5 - (ImgW0 * 0.5) * Scale)
        Dim imgY = CInt(H * 0.1)
        Dim ImgW = CInt(ImgW0 * Scale)
        Dim ImgH = CInt(ImgH0 * Scale)
        Dim ImgChanged As Bitmap

        Using g = Graphics.FromImage(Bitmap1)
            g.FillRectangle(Brushes.White, 0, 0, W, H)
            ' Names whose second part is OM are recolored with colorOtu, and all others with
            ' colorKan.
            If name1 = "OM" Then
                'カイメイ
                ImgChanged = kfLib.imgChangeColor2(ImgOriginal, colorOtu, Color.White)
            Else
                'ホンメイ
                ImgChanged = kfLib.imgChangeColor2(ImgOriginal, colorKan, Color.White)
            End If
            g.DrawImage(ImgChanged, imgX, imgY, ImgW, ImgH)
        End Using

        Return Bitmap1
    End Function

    '黒鍵か(C-D-E-F-G-A-Bの全半音)
    Private Function KenbanColor(ikenban As Integer) As Boolean
        Dim res = False
        ' Black keys repeat every 12 at positions 2, 4, 7, 9 and 11, which gives 2, 4, 7, 9, 11,
        ' 14 and so on up to 47.
        Select Case ikenban
            Case 2
                res = True
            Case 4
                res = True
            Case 7
                res = True
            Case 9
                res = True
            Case 11
                res = True
            Case 14
                res = True
            Case 16
                res = True
            Case 19
                res = True
            Case 21
                res = True
            Case 23
                res = True
            Case 26
                res = True
            Case 28
                res = True
            Case 31
                res = True
            Case 33
                res = True
            Case 35
                res = True
            Case 38
                res = True
            Case 40
                res = True
            Case 43
                res = True
            Case 45
                res = True
            Case 47
                res = True
            Case Else
                res = False
        End Select
        Return res
    End Function
End Class
