' Builds one rhythm-frame bitmap that is wColumn pixels wide. It draws the source image with its
' right edge at xZero, which is 65% of the column width, and may add a marker image to the right
' of it. It then draws vertical bar lines, and for some flags a short stem, chosen by the letters
' found in kind. Only the first of the groups a, b, x or z that appears in kind draws its lines,
' and each group jumps straight to the shared cleanup.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32

Partial Public Class ClassKFLIBs

    Public Function getRmFrm(ByVal img0 As Bitmap, ByVal kanImg As Bitmap, ByVal otuImg As Bitmap, ByVal kind As String, ByVal kanotu As String) As Bitmap
        ' xZero is a class member assigned here, so the result persists after the call; for
        ' example, a wColumn of 100 gives an xZero of 65.
        Dim wc = wColumn : xZero = wc * 0.65

        Dim img As Bitmap = img0, w = img0.Width, h = img0.Height
        ' With the "z" flag the image is resized at a ratio of 1.0, and the resulting copy is
        ' disposed at the end only when it is a different object from img0.
        If kind.IndexOf("z") >= 0 Then
            Dim rt = 1.0
            img = ChangeSizeImg(img0, rt, rt)
            w = img.Width : h = img.Height
        End If
        Dim yH = 0
        Dim xH = 0

        ' The bar lines xa, ya and za sit 2, 5 and 8 pixels right of xZero, and the marker image
        ' starts at xZero+11. x00 is the horizontal centre of the drawn image.
        Dim x = xZero - CSng(w), xa = xZero + 2, ya = xa + 3, za = ya + 3, ka = za + 3, x00 = CInt(xZero - w * 0.5)
        ' When several size letters are present, m overrides s and s overrides l, because they are
        ' checked in that order.
        If kind.IndexOf("b") >= 0 Or kind.IndexOf("x") >= 0 Then
            If kind.IndexOf("l") >= 0 Then yH = 80.0 : xH = 3
            If kind.IndexOf("s") >= 0 Then yH = 9 : xH = 1
            If kind.IndexOf("m") >= 0 Then yH = 25 : xH = 2
        End If
        Dim h1 = xH, h2 = 2
        ' For example, an image 40 pixels high with "m" gives a frame height of 40+2+25+2=69.
        Dim y = CInt(h + h1 + yH + h2)


        Dim img3 = New Bitmap(wc, y)
        Dim pen = New Pen(Color.Black, 1.7!)
        Using gr = Graphics.FromImage(img3)
        With gr
            .FillRectangle(Brushes.White, 0, 0, wc, y)
            .DrawImage(img, x, 0, img.Width, img.Height)
            If kanotu = "kan" Then
                .DrawImage(kanImg, ka, 0, kanImg.Width, kanImg.Height)
            End If
            If kanotu = "otu" Then
                .DrawImage(otuImg, ka, 0, otuImg.Width, otuImg.Height)
            End If

            If kind.IndexOf("a") >= 0 Then
                If kind.IndexOf("1") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, y)
                End If
                If kind.IndexOf("2") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, y) : .DrawLine(pen, ya, 0, ya, y)
                End If
                If kind.IndexOf("3") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, y) : .DrawLine(pen, ya, 0, ya, y) : .DrawLine(pen, za, 0, za, y)
                End If
                ' Jumping out of the Using block still disposes gr.
                GoTo myOUT
            End If


            If kind.IndexOf("b") >= 0 Then

                Dim bY = h + h1 : Dim bY2 = y - h2
                ' The stem runs from just below the image to 2 pixels above the frame bottom.
                .DrawLine(pen, x00, bY, x00, bY2)
                If kind.IndexOf("1") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, y)
                End If
                If kind.IndexOf("2") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, y) : .DrawLine(pen, ya, 0, ya, y)
                End If
                If kind.IndexOf("3") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, y) : .DrawLine(pen, ya, 0, ya, y)
                    .DrawLine(pen, za, 0, za, y)
                End If
                GoTo myOUT
            End If

            If kind.IndexOf("x") >= 0 Then
                If kind.IndexOf("1") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, h)
                End If
                If kind.IndexOf("2") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, h + h2)
                    ' This adds a short diagonal tick across the middle of the image height.
                    .DrawLine(pen, xa, CInt(h / 2.0 - 3.0), CInt(xa + 5), CInt(h / 2.0 + 2.0))
                End If
                If kind.IndexOf("3") >= 0 Then
                    .DrawLine(pen, xa, 0, xa, h) : .DrawLine(pen, ya, 0, ya, h)
                End If

                If kind.IndexOf("m") >= 0 Or kind.IndexOf("l") >= 0 Then
                    Dim bY = CInt(h + h1) : Dim bY2 = CInt(h + yH)
                    .DrawLine(pen, x00, bY, x00, bY2)
                End If
                GoTo myOUT

            End If


            If kind.IndexOf("z") >= 0 Then
                .DrawLine(pen, xa, 0, xa, y) : .DrawLine(pen, ya, 0, ya, y)
                GoTo myOUT
            End If

        End With
        End Using
myOUT:
        ' Every path through the method reaches this label, and the caller owns img3.
        pen.Dispose()
        If img IsNot img0 Then img.Dispose()
        getRmFrm = img3
    End Function

End Class
