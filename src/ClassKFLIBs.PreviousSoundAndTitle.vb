' Supports laying out a score made of bars. getPreviousSound uses setColumKanOtu to label each bar
' index, then walks back to the nearest earlier bar with the same label that has a sound.
' getLastSoundList and getOtoSpace parse bar strings split on "$" and then ":". writePageTitle and
' addBarLine draw onto bitmaps at positions taken from the shared barXYWH entries, and
' writePageTitle also reads page, hColumn, writetitle, title and the subtitle fields.
Partial Public Class ClassKFLIBs




    ''' <summary>
    ''' Returns "0" when barX is outside 1..n-1 or no match exists. Example: gassou not "No", nRow=2
    ''' and 9 entries give labels 0,1,1,2,2,1,1,2,2; for barX=5 only bars 2 and then 1 are checked
    ''' for a sound.
    ''' </summary>
    Public Function getPreviousSound(barSoundList() As String, barX As Integer, gassou As String, nRow As Integer) As Integer

        Dim n = barSoundList.Length()
        ' Index 0 of the list is a "0" placeholder, so list indices line up with barSoundList
        ' indices.
        Dim setColum As List(Of String) = setColumKanOtu(n - 1, gassou, nRow)

        Dim previousSound As String = "0"

        ' This check also keeps setColum(barX) inside the list.
        If (barX < 1) Or (barX > n - 1) Then
            Return previousSound
        End If

        Dim sound1 As String = setColum(barX)

        ' k runs from barX-1 down to 0, and index 0's "0" label never equals "1" or "2".
        For j As Integer = 1 To barX : Dim k = barX - j
            Dim sound2 = setColum(k)
            If sound1 = sound2 Then
                If barSoundList(k) <> "" Then
                    previousSound = barSoundList(k)
                    Exit For
                End If
            End If
        Next j

        Return previousSound

    End Function


    ''' <summary>
    ''' Example: n=7, nRow=3 and any gassou other than "No" gives 0,1,1,1,2,2,2,1.
    ''' </summary>
    Private Function setColumKanOtu(n As Integer, gassou As String, nRow As Integer) As List(Of String)
        Dim setColum As List(Of String) = New List(Of String)
        setColum.Add("0")

        If gassou = "No" Then
            For i As Integer = 1 To n
                setColum.Add("1")
            Next

        Else
            Dim hukusuu As Integer = nRow * 2
            For j As Integer = 1 To n Step hukusuu
                For i As Integer = j To j + nRow - 1
                    ' These checks cut the last block short, so the list holds exactly n+1
                    ' entries.
                    If i <= n Then
                        setColum.Add("1")
                    End If
                Next
                For i As Integer = j + nRow To j + hukusuu - 1
                    If i <= n Then
                        setColum.Add("2")
                    End If
                Next
            Next
        End If

        Return setColum

    End Function


    ''' <summary>
    ''' The result has the same length as gAll, and empty entries stay empty so bar positions are
    ''' kept.
    ''' </summary>
    Public Function getLastSoundList(gAll() As String) As Array

        Dim n = gAll.GetUpperBound(0)

        Dim barSet1(n) As String
        For i As Integer = 0 To n
            Dim set1 = gAll(i)
            If set1 <> "" Then
                Dim set2 = set1.split("$")
                Dim set3 = set2(0).split(":")
                barSet1(i) = set3(0)

            Else
                barSet1(i) = ""

            End If

        Next

        Return barSet1
    End Function


    Public Function getOtoSpace(barG As String) As String
        ' Takes the second ":" field of the text before the first "$"; an entry with no ":" there
        ' raises an index error.
        Return barG.Split("$")(0).split(":")(1)
    End Function


    Public Function writePageTitle(gakufuImg As Bitmap) As Bitmap

        ' Each barXYWH entry is "X:Y:W:H". Bar 0 anchors the texts placed below.
        Dim XY0() As String = barXYWH(0).Split(":")
        Dim BX0 As Integer = XY0(0)
        Dim BY0 As Integer = XY0(1)
        Dim BW0 As Integer = XY0(2)
        Dim BH0 As Integer = XY0(3)

        Dim verticalFormat As StringFormat = New StringFormat(StringFormatFlags.DirectionVertical)
        Dim pfont As Font = New Font("ＭＳ Ｐ明朝", 25)
        Dim pfont2 As Font = New Font("ＭＳ Ｐ明朝", 15)
        Dim pfont3 As Font = New Font("ＭＳ Ｐ明朝", 10)
        ' Drawing goes onto a new white-filled copy, so gakufuImg is left unchanged and the caller
        ' owns the returned bitmap.
        Dim drawImg As Bitmap = New Bitmap(gakufuImg.Width, gakufuImg.Height)


        Using grp = Graphics.FromImage(drawImg)
            grp.FillRectangle(Brushes.White, 0, 0, drawImg.Width, drawImg.Height)
            grp.DrawImage(gakufuImg, 0, 0, gakufuImg.Width, gakufuImg.Height)
            grp.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

            Dim str As String = "[ " + page + " ]"

            Dim s1 = System.Windows.Forms.TextRenderer.MeasureText(grp, str, pfont2)
            Dim h1 = s1.Height
            Dim w1 = s1.Width

            ' Right-aligns the page label with bar 0's right edge, 2 pixels above its top.
            Dim X As Integer = BX0 + BW0 - w1
            Dim Y As Integer = BY0 - h1 - 2

            grp.DrawString(str, pfont2, Brushes.Black, X, Y)

            Dim str2 As String = "Shaku8"


            Dim s2 = System.Windows.Forms.TextRenderer.MeasureText(grp, str2, pfont3)
            Dim h2 = s2.Height
            Dim w2 = s2.Width

            X = BX0 + BW0 - w2
            Y = BY0 + hColumn - h2 - 2

            grp.DrawString(str2, pfont3, Brushes.Black, X, Y)


            If writetitle = "Yes" Then

                Dim fullSpaceY = 20

                X = BX0 - 3
                Y = BY0 + fullSpaceY

                str = title


                Dim titleHeight2 = TextRenderer.MeasureText(grp, str, pfont).Height


                ' For vertical text, the measured height is the horizontal thickness, so this
                ' centres the title on bar 0. Example: BX0=100, BW0=400 and a height of 30 give
                ' X=97+200-15=282.
                X = X + BW0 * 0.5 - titleHeight2 * 0.5

                grp.DrawString(str, pfont, Brushes.Black, X, Y, verticalFormat)

                fullSpaceY = 1
                ' Subtitle1 is drawn just left of this line and subtitle2 just right of it, both
                ' starting at 55% of the bar's height.
                Dim moodY = BX0 + CInt(BW0 * 0.5) - fullSpaceY


                str = subtitle1

                titleHeight2 = TextRenderer.MeasureText(grp, str, pfont2).Height


                X = moodY - titleHeight2 - fullSpaceY

                Y = BY0 + BH0 * 0.55

                grp.DrawString(str, pfont2, Brushes.Black, X, Y, verticalFormat)



                str = subtitle2
                X = moodY + fullSpaceY

                grp.DrawString(str, pfont2, Brushes.Black, X, Y, verticalFormat)


            End If



        End Using
        verticalFormat.Dispose() : pfont.Dispose() : pfont2.Dispose() : pfont3.Dispose()

        Return drawImg

    End Function


    Public Function addBarLine(img As Bitmap, ijp As Integer) As Bitmap

        Dim Isize As Integer = 5

        ' Insets the box 5 pixels on each side of bar ijp and draws it straight onto img, which is
        ' returned.
        Dim XY0() As String = barXYWH(ijp).Split(":")

        Dim BX0 As Integer = CInt(XY0(0)) + Isize
        Dim BY0 As Integer = CInt(XY0(1)) + Isize
        Dim BW0 As Integer = CInt(XY0(2)) - (2 * Isize)
        Dim BH0 As Integer = CInt(XY0(3)) - (2 * Isize)
        Dim borderWidth = 1
        Dim redPen As Pen = New Pen(Color.Red, borderWidth)
        Using grp1 = Graphics.FromImage(img)
            grp1.DrawRectangle(redPen, BX0, BY0, BW0, BH0)
        End Using
        redPen.Dispose()

        Return img

    End Function

End Class
