' Draws tie-line curve bitmaps, maps rm format codes to comma-separated format strings, and
' resizes figure images to the column width, all within ClassKFLIBs. getTieLineImg takes a
' "number#height" string, looks up the symbol name through db, and draws a curve whose direction
' depends on that name. formatRM is a pure lookup. junban121314 relies on ChangeSizeImg and shares
' wColumn with getTieLineImg as the target width.
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class ClassKFLIBs

    '--------------------------------------------------------------------------------------------------------------------------
    'TieLineimg
    '--------------------------------------------------------------------------------------------------------------------------

    Private Function getTieLineImg(gFugou As String) As Bitmap

        ' Pen width in pixels for the curve.
        Dim tlw = 1.5


        ' The input must hold at least two '#'-separated integer fields, e.g. "12#30" gives no=12
        ' and ht=30; otherwise CInt or the index will throw.
        Dim s = gFugou.Split("#")
        Dim no = CInt(s(0))
        Dim ht = CInt(s(1))

        '命令名を取得
        Dim nm = db.FugouName(no)
        ' The bitmap is always one column wide (wColumn) and ht pixels tall, so the height comes
        ' entirely from the input string.
        Dim img = New Bitmap(wColumn, ht)
        Dim p = New Pen(Color.Black, tlw)
        ' The curve starts one pixel right of xZero and spans only w=5 pixels horizontally, so it
        ' stays a thin stroke near the left edge.
        Dim x0 = xZero + 1

        Dim w = 5
        Dim h = ht
        Using g = Graphics.FromImage(img)
            ' The white fill gives the image an opaque background instead of the transparent
            ' default of a new Bitmap.
            g.FillRectangle(Brushes.White, 0, 0, img.Width, img.Height)

            ' Only "souhou1" takes this branch; any other name, including an unknown one, draws
            ' the mirrored curve.
            If nm = "souhou1" Then
                'up -> down

                Dim p1 = New Point(x0, 0)
                ' Point takes integers, so fractional values are rounded; with x0=1, w=5 and h=30,
                ' p2 becomes (5,10) and p3 becomes (6,20).
                Dim p2 = New Point(x0 + w * 0.75, h * 0.33)
                Dim p3 = New Point(x0 + w * 0.9, h * 0.66)
                Dim p4 = New Point(x0 + w, h)
                g.DrawBezier(p, p1, p2, p3, p4)

            Else
                'down -> up

                Dim p1 = New Point(x0 + w, 0)
                ' The control points here are those of the first branch in reverse order, mirrored
                ' horizontally, so the curve runs from the top right to the bottom left.
                Dim p2 = New Point(x0 + w * 0.9, h * 0.66)
                Dim p3 = New Point(x0 + w * 0.75, h * 0.33)
                Dim p4 = New Point(x0, h)
                g.DrawBezier(p, p1, p2, p3, p4)

            End If

        End Using
        ' The pen is disposed by hand because it was created outside the Using block that owns the
        ' Graphics object.
        p.Dispose()

        Return img
    End Function

    'nrFormat
    Public Function formatRM(frm As String) As String
        'rmフォーマットを実際のフォーマットに置き換える
        '入力 rm301 
        '出力 a1,a1,a1


        Dim s = ""


        ' The match is exact and case-sensitive; any unlisted code falls through to Case Else and
        ' yields an empty string.
        Select Case frm
            Case "rm101" : s = "xl"
            Case "rm102" : s = "xm"
            Case "rm103" : s = "x0"
            Case "rm104" : s = "xm1"
            Case "rm105" : s = "x1"
            Case "rm106" : s = "xm2"
            Case "rm107" : s = "x2"
            Case "rm108" : s = "x3"

            Case "rm201" : s = "a1,a1"
            Case "rm202" : s = "a2,a2"
            Case "rm203" : s = "bs1,a2"
            Case "rm204" : s = "a2,bs1"
            Case "rm205" : s = "a1,a2"
            Case "rm206" : s = "a2,a1"
            Case "rm207" : s = "a3,a3"
            Case "rm208" : s = "bs2,a3"
            Case "rm209" : s = ""
            Case "rm210" : s = ""

            Case "rm301" : s = "a1,a1,a1"
            Case "rm302" : s = "a2,a2,a2"
            Case "rm303" : s = "a2,a2,a1"
            Case "rm304" : s = "a1,a2,a2"
            Case "rm305" : s = "a1,a1,a1"
            Case "rm306" : s = "a2,a2,a2"
            Case "rm307" : s = "a2,a1,a2"
            Case "rm308" : s = "bs1,a2,a1"
            Case "rm309" : s = "a1,a2,bs1"
            Case "rm310" : s = "a3,a3,a3"
            Case "rm311" : s = "bs1,a2,a1"
            Case "rm312" : s = "bs1,a2,a2"
            Case "rm313" : s = "bs1,a3,a3"
            Case "rm314" : s = "a2,bs1,a2"

            Case "rm401" : s = "a1,a1,a1,a1"
            Case "rm402" : s = "a2,a2,a2,a2"
            Case "rm403" : s = "a1,a2,a2,a1"
            Case "rm404" : s = "bs1,a2,a2,a2"
            Case "rm405" : s = "a1,a2,a2,a2"
            Case "rm406" : s = "a1,a1,a2,a2"
            Case "rm407" : s = "a2,a2,a1,a1"
            Case "rm408" : s = "a2,a2,a2,a1"
            Case "rm409" : s = "a3,a3,a3,a3"
            Case "rm410" : s = "a2,a1,a2,a1"

            Case "rm501" : s = "a1,a1,a1,a1,a1"
            Case "rm502" : s = "a2,a2,a1,a2,a2"
            Case "rm503" : s = "a1,a2,a2,a2,a2"
            Case "rm504" : s = "a2,a2,a2,a2,a2"
            Case "rm505" : s = "a3,a3,a3,a3,a3"
            Case "rm506" : s = "a1,a2,a2,a2,a2"

            Case "rm601" : s = "z"
            Case "rm602" : s = "z,z"
            Case "rm603" : s = "z,z,z"
            Case "rm604" : s = "z,z,z,z"
            Case "rm605" : s = "z,z,z,z,z"
            Case "rm606" : s = "z,z,z,z,z,z"
            Case "rm607" : s = "a2,a2,a2,a2,a2,a2"


            ' The rm0 and rm1 letter codes return the same rmA to rmH fields, so both prefixes
            ' read from one shared set of values.
            Case "rm0a" : s = rmA
            Case "rm0b" : s = rmB
            Case "rm0c" : s = rmC
            Case "rm0d" : s = rmD
            Case "rm0e" : s = rmE
            Case "rm0f" : s = rmF
            Case "rm0g" : s = rmG
            Case "rm0h" : s = rmH

            Case "rm1a" : s = rmA
            Case "rm1b" : s = rmB
            Case "rm1c" : s = rmC
            Case "rm1d" : s = rmD
            Case "rm1e" : s = rmE
            Case "rm1f" : s = rmF
            Case "rm1g" : s = rmG
            Case "rm1h" : s = rmH

            Case Else : s = ""
        End Select

        Return s
    End Function

    '--------------------------------------------------------------------------------------------------------------------------
    'figimg
    '--------------------------------------------------------------------------------------------------------------------------


    Private Function junban121314(img0 As Bitmap) As Bitmap
        Dim w = img0.Width
        Dim h = img0.Height

        ' For example, with wColumn=40, a 15-pixel-wide image is returned as is, while a
        ' 30-pixel-wide one is scaled by 40/30, about 1.33.
        If w < wColumn / 2 Then

            '小さいとき...何もしない
            Return img0

        Else
            '画像のサイズを変更

            Dim r = wColumn / CSng(w)
            ' The same ratio is passed for both axes so the aspect ratio is kept.
            Dim s = ChangeSizeImg(img0, r, r)

            Return s

        End If

    End Function

End Class
