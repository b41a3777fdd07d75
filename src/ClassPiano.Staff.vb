Partial Public Class ClassPiano

    '五線譜に編集中の音を書き、鳴る鍵盤への線を引く
    ''' <summary>
    ''' Draws the staff into editForm.pbGosenFig. Key 1 is C3, so key 13 is C4 and the bottom line is
    ''' E4 (key 17). Each key's x is the centre of its PianoBox, which shares GroupBox5 with
    ''' pbGosenFig. The note is drawn only for keys 1 to 48; iKenbanRed 0 (no sound) or 50 to 70
    ''' (special fingerings) leaves the staff empty.
    ''' </summary>
    Public Sub setGosenFig(shaku8key As Integer)
        Dim pb = editForm.pbGosenFig
        Dim W = pb.Width
        Dim H = pb.Height
        Dim Bitmap1 = New Bitmap(W, H)
        Dim htAry = kenban48Harotu(shaku8key)

        ' Half a line gap; 28 steps from C3 to B6 and a margin fit in H.
        Dim dy = H / 30
        ' The bottom line E4 is step 9 from C3.
        Dim y0 = H - 10 * dy

        Dim d = 9
        Using g = Graphics.FromImage(Bitmap1)
            g.FillRectangle(Brushes.White, 0, 0, W, H)

            '鳴る鍵盤への線
            If gosenOtoKenbanLine Then
                For i As Integer = 1 To 48
                    If htAry(i) <> 0 Then
                        Dim x = kenbanX(i, pb)
                        g.DrawLine(colorVerticalLine, x, CSng(y0 - (gosenStep(i) - 9) * dy), x, H)
                    End If
                Next
            End If

            If iKenbanRed >= 1 And iKenbanRed <= 48 Then
                d = gosenStep(iKenbanRed)
            End If

            '五線と加線
            For k As Integer = 1 To 27 Step 2
                Dim y = CSng(y0 - (k - 9) * dy)
                If k >= 9 And k <= 17 Then
                    g.DrawLine(Line5Sen, 0, y, W, y)
                ElseIf (k < 9 And d <= k) Or (k > 17 And d >= k) Then
                    Dim x = kenbanX(iKenbanRed, pb)
                    g.DrawLine(Line5Sen, CSng(x - 2.5 * dy), y, CSng(x + 2.5 * dy), y)
                End If
            Next

            '音符
            If iKenbanRed >= 1 And iKenbanRed <= 48 Then
                Dim x = kenbanX(iKenbanRed, pb)
                Dim y = CSng(y0 - (d - 9) * dy)
                g.FillEllipse(colorDoremi, CSng(x - 1.5 * dy), CSng(y - dy), CSng(3 * dy), CSng(2 * dy))
                If KenbanColor(iKenbanRed) Then
                    Using f As New Font("Arial", CSng(2 * dy))
                        g.DrawString("#", f, colorDoremi, CSng(x - 5 * dy), CSng(y - 1.8 * dy))
                    End Using
                End If
            End If
        End Using

        If pb.Image IsNot Nothing Then pb.Image.Dispose()
        pb.Image = Bitmap1
    End Sub

    ''' <summary>
    ''' The white-key step of a key counted from C3 (key 1) = 0; a black key takes the step of the
    ''' white key below it. Key 17 (E4) gives 9, key 48 (B6) gives 27.
    ''' </summary>
    Private Function gosenStep(ikenban As Integer) As Integer
        Dim steps() As Integer = {0, 0, 1, 1, 2, 3, 3, 4, 4, 5, 5, 6}
        Return ((ikenban - 1) \ 12) * 7 + steps((ikenban - 1) Mod 12)
    End Function

    ''' <summary>
    ''' The centre of the key's PianoBox in pb's coordinates. Both must have the same container.
    ''' </summary>
    Private Function kenbanX(ikenban As Integer, pb As PictureBox) As Single
        With editForm.PianoBox(ikenban)
            Return .Left + .Width / 2 - pb.Left
        End With
    End Function

    '鍵盤１個の画像（白鍵・黒鍵、調の印、尺八の音）
    ''' <summary>
    ''' One key W x H: white for kenbanColor 1, black otherwise, the sound's image (the name after
    ''' the comma of S8Name) in the top part, in colorOtu for register OM, colorKan otherwise and
    ''' red for the current sound iSoundRed, and a colorKey dot at the bottom for BaseKey 2.
    ''' </summary>
    Private Function getPianoImg(W As Integer, H As Integer, kenbanColor As Integer, BaseKey As Integer, S8Name As String) As Bitmap
        ' The bare key, as setPianoImg draws it for a key that does not sound.
        Dim Bitmap1 = setPianoImg(W, H, 0, BaseKey, kenbanColor)
        ' S8Name must contain a comma and, before it, a colon, as in getS8Img20.
        Dim NameStr() As String = S8Name.Split(","c)
        Dim BaseName() As String = NameStr(0).Split(":"c)
        Dim ImgName = NameStr(1)

        ' ClassDataBase gives a new Bitmap on every call, so it can be recoloured in place.
        Dim ImgOriginal As Bitmap = db.Shaku8Img(ImgName)
        Dim fore = colorKan
        If BaseName(1) = "OM" Then
            'カイメイ
            fore = colorOtu
        End If
        If S8Name = db.Shaku8Name(iSoundRed) Then
            '編集中の音
            fore = Color.Red
        End If
        Dim ImgChanged = kfLib.imgChangeColor2(ImgOriginal, fore, Color.White)

        ' The image fits the key's width less 4 and the top 60% of its height.
        Dim Scale = Math.Min((W - 4) / ImgChanged.Width, (H * 0.6) / ImgChanged.Height)
        Dim ImgW = CInt(ImgChanged.Width * Scale)
        Dim ImgH = CInt(ImgChanged.Height * Scale)

        Using g = Graphics.FromImage(Bitmap1)
            g.DrawImage(ImgChanged, CInt((W - ImgW) / 2), 2, ImgW, ImgH)

            '調の音
            If BaseKey = 2 Then
                Dim r = CInt(W / 3)
                g.FillEllipse(colorKey, CInt((W - r) / 2), H - r - 3, r, r)
            End If
        End Using
        ImgChanged.Dispose()

        Return Bitmap1
    End Function

End Class
