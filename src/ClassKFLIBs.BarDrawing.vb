Partial Public Class ClassKFLIBs

    ''' <summary>
    ''' The initial placement of the bar: its entries stacked top to bottom.
    ''' </summary>
    Private Function getShaku8_Img(colorKind As Integer) As Bitmap
        Return drawSectionImg(colorKind, True)
    End Function

    ''' <summary>
    ''' The bar as laid out: each entry at the y it has saved.
    ''' </summary>
    Private Function getShaku8ImgLayout(colorXX As Integer) As Bitmap
        Return drawSectionImg(colorXX, False)
    End Function

    ''' <summary>
    ''' Draws the bar wColumn wide, each entry in its own colour ("603" and "604" right-aligned),
    ''' with bottomSpace left blank under the lowest one. Each entry's w and h, and when stacking
    ''' its y, are written back into music so that getSectionData saves them.
    ''' </summary>
    Private Function drawSectionImg(colorKind As Integer, stack As Boolean) As Bitmap
        Dim imgs(music.GetUpperBound(0)) As Bitmap
        Dim th = 0
        For i As Integer = 0 To music.GetUpperBound(0)
            Dim gakufu0 = music(i).gakufu
            If gakufu0 <> "" And gakufu0 <> "0" Then
                Dim img = getShaku8FugouImg(gakufu0, -1, colorKind)
                If CStr(music(i).color) <> "1" Then
                    img = imgChangeColor2(img, mycolorRGB(music(i).color), Color.White)
                End If
                If stack Then music(i).y = th
                music(i).w = img.Width
                music(i).h = img.Height
                th = Math.Max(th, music(i).y + img.Height)
                imgs(i) = img
            End If
        Next

        Dim img1 = New Bitmap(wColumn, th + bottomSpace + 1)
        Using g = Graphics.FromImage(img1)
            g.FillRectangle(Brushes.White, 0, 0, img1.Width, img1.Height)
            For i As Integer = 0 To imgs.GetUpperBound(0)
                If imgs(i) IsNot Nothing Then
                    Dim x = 0
                    If music(i).gakufu.IndexOf("603") >= 0 OrElse music(i).gakufu.IndexOf("604") >= 0 Then
                        x = wColumn - imgs(i).Width
                    End If
                    g.DrawImage(imgs(i), x, music(i).y, imgs(i).Width, imgs(i).Height)
                    imgs(i).Dispose()
                End If
            Next
        End Using
        Return img1
    End Function

    ''' <summary>
    ''' A copy of the page with bar lines of barLineType; printType 0 (screen) also frames the
    ''' selected bar in red.
    ''' </summary>
    Public Function drawBarLine(img As Bitmap, iSection As Integer, barLineType As String, printType As Integer) As Bitmap
        Dim img1 = drawLineType(img, barLineType, 1, barXYWH.GetUpperBound(0))
        If printType = 0 Then
            img1 = addBarLine(img1, iSection)
        End If
        Return img1
    End Function

    ''' <summary>
    ''' "1…" draws a line on both sides of every column of bars, "2…" (two-part ensemble) on both
    ''' sides of every pair of columns; "…A" adds a line under every bar, "…B" none. Only the
    ''' first nCol columns get lines. Slot 0 is the title column and gets none.
    ''' </summary>
    Public Function drawLineType(img As Bitmap, barLineType As String, penWidth As Single, nCol As Integer) As Bitmap
        Dim img1 = New Bitmap(img)
        Dim pen = New Pen(Color.Black, penWidth)
        Dim pair = If(barLineType.StartsWith("2"), 2, 1)
        Using g = Graphics.FromImage(img1)
            For i As Integer = 1 To barXYWH.GetUpperBound(0)
                Dim s = barXYWH(i).Split(":")
                Dim x = CSng(s(0)), y = CSng(s(1)), w = CSng(s(2)), h = CSng(s(3))
                Dim col = (i - 1) \ CInt(nRow)
                If col >= nCol Then Exit For
                If col Mod pair = 0 Then g.DrawLine(pen, x + w, y, x + w, y + h)
                If col Mod pair = pair - 1 Then g.DrawLine(pen, x, y, x, y + h)
                If barLineType.EndsWith("A") Then g.DrawLine(pen, x, y + h, x + w, y + h)
            Next
        End Using
        pen.Dispose()
        Return img1
    End Function

End Class
