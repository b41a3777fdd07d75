' Builds a vertical column bitmap for one rhythm entry. The entry string is "number?sound:sound…":
' each sound image is padded, optionally recoloured and framed by its rhythm mark, then stacked
' top to bottom and cropped to the height used. myKanOtu is called once per sound, in order, and
' updates previousSound and newLastSound, so each sound's result depends on the one before it.
' drawRenpuLine parses the same format and, for a fixed set of rhythm names, draws a curve on an
' existing image.
Option Strict Off
Option Explicit On
Partial Public Class ClassKFLIBs

    Private Function shaku8_HAROTU_rhythm(strRM As String, editOto As Integer, myColor As Integer) As Bitmap
        Dim img30 = db.Shaku8Img("mark29") '古典
        Dim img31 = db.Shaku8Img("mark30")

        ' The text before "?" gives the rhythm number and the text after it gives colon-separated
        ' sound numbers; for example, "5?3:7" yields num1 5 and the sounds "3" and "7".
        Dim s1 = strRM.Split("?")
        Dim num1 = CInt(s1(0))
        Dim sound0 = s1(1).Split(":")
        Dim fugo0 = db.FugouName(num1)
        ' rm1 is indexed by sound position, so it needs at least as many entries as sound0 or
        ' rm1(i) fails.
        Dim rm1 = formatRM(fugo0).Split(",")

        Dim img = New Bitmap(wColumn, hColumn)
        Dim th = 0
        Using g = Graphics.FromImage(img)
            g.FillRectangle(Brushes.White, 0, 0, img.Width, img.Height)

            Dim kix = False
            For i As Integer = 0 To sound0.GetUpperBound(0)
                Dim oto_num = CInt(sound0(i))
                ' myKanOtu runs before the autoKanOtu test, so previousSound still advances even
                ' when the result is then blanked.
                Dim kan0 = myKanOtu(previousSound, oto_num)
                If autoKanOtu = "No" Then
                    kan0 = ""
                End If

                Dim img1 = db.getS8SoundImg(oto_num)
                img1 = spaceAfterOto(img1, soundSpace)

                Dim img11 : Dim fore : Dim back
                img11 = img1

                If myColor = 1 Then
                    ' Colour mode 1 paints sounds 1–13 blue. Mode 2 does the same and then paints
                    ' the sound at index editOto red; the red step runs last, so red wins on that
                    ' sound.
                    If oto_num >= 1 And oto_num <= 13 Then
                        fore = Color.Blue
                        back = Color.White
                        img11 = imgChangeColor2(img1, fore, back)
                    End If
                End If

                If myColor = 2 Then
                    If oto_num >= 1 And oto_num <= 13 Then
                        fore = Color.Blue
                        back = Color.White
                        img11 = imgChangeColor2(img11, fore, back)
                    End If
                    If i = editOto Then
                        fore = Color.Red
                        back = Color.White
                        img11 = imgChangeColor2(img11, fore, back)
                    End If
                End If
                '-------------------------------
                Dim hu = rm1(i)
                ' A "z" mark on any sound sets kix, which draws one diagonal stroke across the
                ' whole column after the loop.
                If hu = "z" Then
                    kix = True
                End If
                img11 = getRmFrm(img11, img31, img30, hu, kan0)

                g.DrawImage(img11, 0, th, img11.Width, img11.Height)


                ' th is the running total of stacked heights, so each sound lands directly below
                ' the previous one, and its final value is the crop height.
                th += img11.Height
                img1.Dispose() : img11.Dispose()
            Next

            If kix Then
                Dim x1 = xZero + 2
                Dim x2 = x1 + 3
                Dim linePen = New Pen(Color.Black, 2)
                ' With th 120, midY is 60 and the stroke runs from (xZero, 56) to (xZero+8, 64).
                Dim midY = CSng(th) / 2
                g.DrawLine(linePen, CInt(x1 - 2), CInt(midY - 4), CInt(x2 + 3), CInt(midY + 4))
                linePen.Dispose()

            End If
        End Using
        img30.Dispose() : img31.Dispose()

        ' Cropping to th drops the blank area below the last sound; the uncut column is released.
        Dim cut = NewCutImage(img, 0, 0, wColumn, th)
        If cut IsNot img Then img.Dispose()
        Return cut
    End Function
    ''' <summary>
    ''' getKanOtu returns "last,mark". The first field becomes the sound that the next call compares
    ''' against, and the second field is returned.
    ''' </summary>
    Private Function myKanOtu(old0 As Integer, new0 As Integer) As String
        Dim kan = getKanOtu(old0, new0).Split(",")
        newLastSound = kan(0)
        previousSound = newLastSound
        Return kan(1)
    End Function

    ''' <summary>
    ''' Adds spaceStr white rows below the image. The source bitmap is left for the caller to
    ''' dispose, and returning inside Using disposes only the Graphics.
    ''' </summary>
    Private Function spaceAfterOto(img As Bitmap, spaceStr As String) As Bitmap
        Dim wSpace = CInt(spaceStr)

        Dim imgW = img.Width
        Dim imgH = img.Height + wSpace
        Dim img2 = New Bitmap(imgW, imgH)

        Using g = Graphics.FromImage(img2)
            g.FillRectangle(Brushes.White, 0, 0, imgW, imgH)
            g.DrawImage(img, 0, 0, img.Width, img.Height)
            Return img2
        End Using

    End Function
    Public Function drawRenpuLine(img0 As Bitmap, strRM As String) As Bitmap
        ' Entries without "?" carry no sound list, so the image is returned unchanged.
        If strRM.IndexOf("?") < 0 Then
            Return img0
        End If

        Dim s1 = strRM.Split("?")
        Dim num1 = CInt(s1(0))
        Dim sound0 = s1(1).Split(":")
        Dim fugo0 = db.FugouName(num1)

        Dim OK = ""
        ' Only the names listed here get a curve; any other name returns img0 untouched.
        Select Case fugo0
            Case "rm305"
                OK = "OK"
            Case "rm306"
                OK = "OK"
            Case "rm311"
                OK = "OK"
            Case "rm405"
                OK = "OK"
            Case "rm410"
                OK = "OK"
            Case "rm506"
                OK = "OK"
            Case "rm1a"
                OK = "OK"
            Case "rm1b"
                OK = "OK"
            Case "rm1c"
                OK = "OK"
            Case "rm1d"
                OK = "OK"
            Case "rm1e"
                OK = "OK"
            Case "rm1f"
                OK = "OK"
            Case "rm1g"
                OK = "OK"
            Case "rm1h"
                OK = "OK"

            Case Else
                OK = ""
        End Select

        If OK = "" Then
            Return img0
        End If

        Dim cx = 0.0

        ' cx becomes the widest sound image, so the curve sits clear of every sound drawn from
        ' xZero.
        For i As Integer = 0 To sound0.GetUpperBound(0)
            Dim oto_num = CInt(sound0(i))
            Dim img1 = db.getS8SoundImg(oto_num)
            Dim w1 = img1.Width
            If w1 > cx Then
                cx = CSng(w1)
            End If
        Next

        Dim startY = CSng(img0.Height)
        Dim endY = startY


        Dim dx = 0.0
        ' For rm405 the curve starts a quarter of the way down; for example, at height 80, dx is
        ' 20, y1 is 25 and y2 is 75.
        If fugo0 = "rm405" Then
            dx = startY * (1 / 4)
        End If


        Dim y1 = (dx + endY) * 0.25
        Dim y2 = (dx + endY) * 0.75
        Dim x2 = 5
        ' Both end points lie cx left of xZero, and the inner control points lie 5 further left,
        ' so the curve bows outward like a bracket.
        Dim p0 = New Point(xZero - cx, dx) '制御点
        Dim p1 = New Point(xZero - cx - x2, y1) '制御点
        Dim p2 = New Point(xZero - cx - x2, y2) '制御点
        Dim p3 = New Point(xZero - cx, endY) '制御点

        Dim p1s = New Pen(Color.Black, 1) '曲線の色

        ' The curve is drawn onto img0 itself, and that same instance is returned.
        Using g = Graphics.FromImage(img0)

            g.DrawBezier(p1s, p0, p1, p2, p3)

        End Using
        p1s.Dispose()
        Return img0


    End Function

End Class
