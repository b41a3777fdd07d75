' Turns score notation into bitmaps and serialises the per-entry layout of a section. The text
' helpers draw in a colour from mycolorRGB onto a white canvas sized from wColumn and hRow,
' measure the string, then crop the result with NewCutImage. getShaku8FugouImg picks a renderer by
' the separator in a notation string: "?" rhythm data, "#" tie lines, "@" plain text, otherwise a
' numeric symbol looked up in db. setEditShowBox renders every music entry into
' editForm.EditShowBox(i + 1) and writes the image size back into music(i), which getSectionData
' later serialises.
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class ClassKFLIBs

#Region "GRAPHIC系プロシジャー"
    ''' <summary>
    ''' Draws str top to bottom on a canvas one column wide and two rows tall. MeasureText measures
    ''' the string as horizontal text, so the crop swaps the measured sides: width is the measured
    ''' height and height is 1.2 times the measured width. For example, a 40x15 measurement crops to
    ''' 15x48.
    ''' </summary>
    Private Function getTextImgVertical(ByVal str As String, ByVal iColor As Integer, ByVal fntSize As Integer) As Bitmap
        '指定色要求
        Dim bg = mycolorRGB(iColor)
        Dim vFmt As StringFormat = New StringFormat(StringFormatFlags.DirectionVertical)

        Dim fnt = New Font("ＭＳ ゴシック", fntSize)
        Dim fntBrush As System.Drawing.Brush = New SolidBrush(CType(bg, Color))


        Dim fntWidth = wColumn
        Dim fntHeight = hRow * 2
        Dim startX = 0
        Dim startY = 0
        Dim bmp As Bitmap
        bmp = New Bitmap(CInt(fntWidth), CInt(fntHeight))

        Dim fntW = 1
        Dim fntH = 1
        Using g As Graphics = Graphics.FromImage(bmp)
            'アンチエイリアスモードを選択。
            g.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Dim sz = TextRenderer.MeasureText(g, str, fnt)    'ここでSIZEを測る
            '描画位置決定
            g.DrawString(str, fnt, fntBrush, startX, startY, vFmt)
            fntW = sz.Width
            fntH = sz.Height
        End Using
        ' The font, brush and format are not in a Using block, so they are disposed here once
        ' drawing is finished.
        fnt.Dispose() : fntBrush.Dispose() : vFmt.Dispose()
        Dim bmp2 = NewCutImage(bmp, 0, 0, CInt(fntH), CInt(fntW * 1.2))
        Return bmp2
    End Function

    ''' <summary>
    ''' Draws on a two-column canvas, but the crop keeps one column's width and the measured text
    ''' height, so text wider than wColumn is cut off at the right.
    ''' </summary>
    Private Function getTextImgHorizontal(ByVal str As String, ByVal iColor As Integer, ByVal fntSize As Integer) As Bitmap
        '指定色要求
        Dim bg = mycolorRGB(iColor)
        Dim fnt = New Font("ＭＳ ゴシック", fntSize)
        Dim fntBrush As System.Drawing.Brush = New SolidBrush(CType(bg, Color))

        Dim fntWidth = wColumn
        Dim fntHeight = hRow * 2
        Dim startX = 0
        Dim startY = 0

        Dim bmp As Bitmap
        bmp = New Bitmap(fntWidth * 2, CInt(fntHeight))

        Dim fntW = 1
        Dim fntH = 1
        Using g As Graphics = Graphics.FromImage(bmp)
            'アンチエイリアスモードを選択。
            g.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Dim sz As Size = TextRenderer.MeasureText(g, str, fnt)    'ここでSIZEを測る
            '描画位置決定
            g.DrawString(str, fnt, fntBrush, startX, startY)
            fntW = sz.Width
            fntH = sz.Height
        End Using
        fnt.Dispose() : fntBrush.Dispose()
        Return NewCutImage(bmp, 0, 0, fntWidth, fntH)
    End Function

    ''' <summary>
    ''' Draws the sp10 resource image 3 pixels from the left, then the text immediately to its
    ''' right. startX is passed as the y coordinate, which is 0, so both sit on the top edge of a
    ''' canvas one row tall.
    ''' </summary>
    Private Function getTextSpeedImg(ByVal str As String, ByVal iColor As Integer, ByVal fntSize As Integer) As Bitmap
        '指定色要求
        Dim bg = mycolorRGB(iColor)
        Dim fntBrush As System.Drawing.Brush = New SolidBrush(CType(bg, Color))
        Dim fnt = New Font("ＭＳ ゴシック", fntSize)
        Dim tpImg As Bitmap = My.Resources.sp10   '速度記号イメージ
        Dim fntWidth = wColumn
        Dim fntHeight = hRow
        Dim startX = 0
        Dim bmp As Bitmap
        bmp = New Bitmap(fntWidth * 2, CInt(fntHeight))

        Dim fntW = 1
        Dim fntH = 1
        Dim imgMARGIN = 3
        Using g As Graphics = Graphics.FromImage(bmp)
            'アンチエイリアスモードを選択。
            g.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            g.DrawImage(tpImg, imgMARGIN, 0, tpImg.Width, tpImg.Height)
            Dim sz = TextRenderer.MeasureText(g, str, fnt)    'ここでSIZEを測る
            '描画位置決定
            g.DrawString(str, fnt, fntBrush, tpImg.Width + imgMARGIN, startX)
            fntW = sz.Width
            fntH = sz.Height
        End Using
        fnt.Dispose() : fntBrush.Dispose()
        ' Keeps one column's width and the measured text height.
        Return NewCutImage(bmp, 0, 0, fntWidth, fntH)
    End Function
    ''' <summary>
    ''' Produces "newLastSound:soundSpace:bottomSpace$" followed by "y:w:h:color%gakufu" entries
    ''' joined by ";". outTEXT is empty for the first entry, so there is no leading separator. For
    ''' example, two entries give "L:S:B$0:30:40:1%12;0:25:40:1%5".
    ''' </summary>
    Public Function getSectionData() As String
        Dim sectionData = newLastSound & ":" & soundSpace & ":" & bottomSpace & "$"
        Dim outTEXT = ""
        For i As Integer = 0 To music.GetUpperBound(0)
            If music(i).gakufu <> "" Or music(i).gakufu <> "0" Then
                Dim temp = music(i).y & ":" & music(i).w & ":" & music(i).h & ":" & music(i).color & "%" & music(i).gakufu
                sectionData += outTEXT & temp
                outTEXT = ";"
            End If
        Next
        getSectionData = sectionData
    End Function
    ''' <summary>
    ''' The first maxProperty + 1 elements hold attributes, so notation item id sits after them.
    ''' With maxProperty 3 and id 2, element 6 is replaced. An index past the end leaves x
    ''' unchanged; the same array is returned.
    ''' </summary>
    Public Function renewGakufuData(x() As String, id As Integer, newStr As String) As Array
        '区切り記号までが１属性
        '属性:col:幅:高さ$the$
        Dim ID0 = maxProperty + 1 + id
        If ID0 <= x.GetUpperBound(0) Then
            x(ID0) = newStr
        End If

        renewGakufuData = x

    End Function

    ''' <summary>
    ''' previousSound is refreshed from barSound before the boxes are redrawn.
    ''' </summary>
    Public Sub showEditShowBox(ByVal isection As Integer, ByVal colorType As Integer, ByVal fugouX As Integer, ByVal otoX As Integer)
        '前音データの取得
        previousSound = getPreviousSound(barSound, isection, gassou, nRow)
        setEditShowBox(fugouX, otoX)
    End Sub
    ''' <summary>
    ''' fugouX and otoX are 1-based. For "?" data, the text after the first "?" is split on ":" and
    ''' field otoX is returned; otherwise the result is "0". otoX must not exceed that field count.
    ''' </summary>
    Public Function getEditFugouData(fugouX As Integer, otoX As Integer) As String
        Dim fx = (fugouX - 1)
        Dim tx = (otoX - 1)
        Dim strg = music(fx).gakufu
        getEditFugouData = "0"
        'fugou   searchOtoX12      カンマはてなセパレータTEXT   
        If strg.IndexOf("?") >= 0 Then
            Dim cutData = strg.Split("?")
            Dim kaku8Num As Integer = cutData(0)

            getEditFugouData = cutData(1).Split(":")(tx)
        End If
        getEditFugouData = Str(getEditFugouData)
    End Function
    ''' <summary>
    ''' hantei is 0 for entries without "?", 1 for "?" data, and 2 for the "?" entry being edited
    ''' (fx). Entry i is shown in box i + 1. An empty entry clears its box and leaves its stored
    ''' size unchanged.
    ''' </summary>
    Private Sub setEditShowBox(ByVal fugouX As Integer, ByVal otoX As Integer)
        Dim fx = (fugouX - 1)
        Dim tx = (otoX - 1)
        For i As Integer = 0 To music.GetUpperBound(0)
            Dim gakufu0 = music(i).gakufu
            Dim shaku8Img As Bitmap
            Dim hantei = 0
            If gakufu0 <> "" Then
                If gakufu0.IndexOf("?") >= 0 Then
                    hantei = 1
                    If fx = i Then
                        hantei = 2
                    End If
                    shaku8Img = getShaku8FugouImg(gakufu0, tx, hantei)  '外部から編集中のsound位置を変数で取得している
                    editForm.EditShowBox(i + 1).Image = shaku8Img
                    ' Stores the new image size with y reset to 0, so getSectionData serialises
                    ' current dimensions.
                    music(i).y = 0
                    music(i).w = shaku8Img.Width
                    music(i).h = shaku8Img.Height
                Else
                    If gakufu0 <> "" Then
                        hantei = 0
                        shaku8Img = getShaku8FugouImg(gakufu0, tx, hantei)  '外部から編集中のsound位置を変数で取得している
                        editForm.EditShowBox(i + 1).Image = shaku8Img
                        music(i).y = 0
                        music(i).w = shaku8Img.Width
                        music(i).h = shaku8Img.Height
                    End If
                End If

            Else
                editForm.EditShowBox(i + 1).Image = Nothing
            End If

        Next
    End Sub
    ''' <summary>
    ''' The symbol number is the text before the first "?", "#" or "@", checked in that order, or
    ''' else the whole string. For example, "12?3:4" gives 12. That prefix must be numeric for CInt.
    ''' </summary>
    Public Sub showEditBox()
        Dim tx As String
        For i As Integer = 0 To music.GetUpperBound(0)
            Dim gakufu0 = music(i).gakufu
            tx = ""
            Dim cutfugou = music(i).gakufu
            If cutfugou <> "" Then
                If cutfugou.IndexOf("?") >= 0 Then
                    tx = cutfugou.Split("?")(0)
                ElseIf cutfugou.IndexOf("#") >= 0 Then
                    tx = cutfugou.Split("#")(0)
                ElseIf cutfugou.IndexOf("@") >= 0 Then
                    tx = cutfugou.Split("@")(0)
                Else
                    tx = cutfugou
                End If
            End If

            If tx <> "" Then
                Dim fugouNo = CInt(tx)
                Dim pbx_EditName = editForm.EditBox(i + 1)
                Dim fugouName = db.FugouName(fugouNo)
                Dim fugou = db.FugouBitmap(fugouName)
                pbx_EditName.Image = fugou
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets xZero to 65% of the column width, for example 26 when wColumn is 40. An empty fugou0
    ''' returns the blank 10x10 bitmap.
    ''' </summary>
    Public Function getShaku8FugouImg(ByVal fugou0 As String, otoXX As Integer, colorXX As Integer) As Bitmap
        xZero = CInt(wColumn * 0.65)
        Dim fugou As Bitmap = New Bitmap(10, 10)
        'fugou      searchOtoX12      カンマはてなセパレータTEXT   
        If fugou0.IndexOf("?") >= 0 Then
            fugou = shaku8_HAROTU_rhythm(fugou0, otoXX, colorXX)
            ' The renpu line is drawn over the rhythm image using the full notation string.
            fugou = drawRenpuLine(fugou, fugou0)
        ElseIf fugou0.IndexOf("#") >= 0 Then 'return "#T3:4C3C3050"

            fugou = getTieLineImg(fugou0)
        ElseIf fugou0.IndexOf("@") >= 0 Then '前後の文字列はすべてPlainText
            fugou = getTextImg(fugou0, 1)       'TEXTデータをアルファベットイメージに
        Else
            'fugou0 = 数値
            If fugou0 <> "" Then fugou = getMarkImg(fugou0)
        End If


        getShaku8FugouImg = fugou

    End Function
    ''' <summary>
    ''' Maps the symbol number to a name and then to its db image. junban12, junban13, junban14 and
    ''' mark7 pass through junban121314 first. Every symbol is then framed by getItemFrm using
    ''' wColumn and the number.
    ''' </summary>
    Private Function getMarkImg(ByVal gFugou As String) As Bitmap
        Dim fugouNo As Integer = CInt(gFugou)
        Dim name = db.FugouName(fugouNo)
        Dim fugou = db.Shaku8Img(name)

        If name = "junban12" Or name = "junban13" Or name = "junban14" Or name = "mark7" Then
            fugou = junban121314(fugou)
        End If
        fugou = getItemFrm(wColumn, fugou, fugouNo)
        '横幅を符号（記号）に合わせる
        getMarkImg = fugou
    End Function


#End Region


End Class
