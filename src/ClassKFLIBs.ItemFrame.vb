' Builds a strip image of a given width by placing a source bitmap at a horizontal offset chosen
' from the name that db.FugouName returns for a mark number. getItemFrm computes five candidate x
' positions from the source width, the strip width and xZero, then picks one by matching that
' name. It paints a white background and draws the source at the chosen x with its top at y 0.
' Each call returns a new bitmap whose height equals the source height.
Partial Public Class ClassKFLIBs

    ''' <summary>
    ''' データベースにあるかな記号にもとづいて、画像を生成する
    ''' </summary>
    Public Function getItemFrm(ByVal myWidth As Integer, ByVal img0 As Bitmap, ByVal iMark As Integer) As Bitmap
        ' The returned name alone decides placement, and any name without its own case falls to
        ' the Case Else branch.
        Dim ArtPtn As String = db.FugouName(iMark)

        Dim w As Double = img0.Width
        Dim h As Double = img0.Height

        ' Two anchors depend on xZero rather than on myWidth: myBefore sits 30 pixels right of it,
        ' and myLeftTop makes the image end exactly at it.
        Dim myBefore As Double = xZero + 30
        Dim myLeftTop As Double = xZero - w
        ' For myWidth 100 and a 20-pixel-wide image, the centre is 50 - 10 = 40, the right edge is
        ' 100 - 20 - 1 = 79, and the fixed left is 4.
        Dim myCenter As Double = myWidth / 2 - w / 2
        Dim myNotLeftTop As Double = 4
        Dim myRightBottom As Double = myWidth - w - 1

        ' The height is the source height converted to Integer, so the source always fits
        ' vertically.
        Dim newImg As New Bitmap(myWidth, CInt(h))
        Dim myX As Single

        ' Names come in families (beat, junban, yasumi, sp, tie, mark), and within a family
        ' different numbers can map to different anchors.
        Select Case ArtPtn
            Case "beat1"
                myX = myCenter
            Case "beat2"
                myX = myCenter
            Case "beat3"
                myX = myCenter
            Case "beat4"
                myX = myCenter
            Case "beat5"
                myX = myCenter
            Case "junban1"
                myX = myRightBottom
            Case "junban2"
                myX = myRightBottom
            Case "junban3"
                myX = myRightBottom
            Case "junban4"
                myX = myRightBottom
            Case "junban5"
                myX = myRightBottom
            Case "junban6"
                myX = myNotLeftTop
            Case "junban7"
                myX = myNotLeftTop
            Case "junban8"
                myX = myNotLeftTop
            Case "junban9"
                myX = myNotLeftTop
            Case "junban10"
                myX = myNotLeftTop
            Case "junban11"
                myX = myNotLeftTop
            Case "junban12"
                myX = myCenter
            Case "junban13"
                myX = myCenter
            Case "junban14"
                myX = myCenter
            Case "yasumi1"
                myX = myCenter
            Case "yasumi2"
                myX = myCenter
            Case "yasumi3"
                myX = myCenter
            Case "yasumi4"
                myX = myLeftTop
            Case "yasumi5"
                myX = myLeftTop
            Case "yasumi6"
                myX = myLeftTop

            Case "sp1"
                myX = myNotLeftTop
            Case "sp2"
                myX = myNotLeftTop
            Case "sp3"
                myX = myNotLeftTop
            Case "sp4"
                myX = myNotLeftTop
            Case "sp5"
                myX = myNotLeftTop
            Case "sp6"
                myX = myNotLeftTop
            Case "sp7"
                myX = myNotLeftTop
            Case "tie1"
                myX = myBefore
            Case "tie2"
                myX = myBefore

            Case "mark1"
                myX = myNotLeftTop
            Case "mark2"
                myX = myNotLeftTop
            Case "mark3"
                myX = myNotLeftTop
            Case "mark4"
                myX = myNotLeftTop
            Case "mark5"
                myX = myNotLeftTop
            Case "mark6"
                myX = myNotLeftTop
            Case "mark7"
                myX = myCenter
            Case "mark20"
                myX = myCenter
            Case "mark21"
                myX = myCenter
            Case "mark22"
                myX = myCenter
            Case "mark23"
                myX = myCenter
            Case "mark24"
                myX = myCenter
            Case "mark25"
                myX = myCenter
            Case "mark26"
                myX = myCenter
            Case "mark27"
                myX = myCenter
            Case "mark28"
                myX = myNotLeftTop
            Case "mark29"
                myX = myRightBottom
            Case "mark30"
                myX = myRightBottom

            ' Any name not matched above uses the position that ends at xZero.
            Case Else
                myX = myLeftTop
        End Select

        Using g As Graphics = Graphics.FromImage(newImg)
            Dim myY As Integer = 0
            ' Filling white before drawing makes every pixel the source does not cover white
            ' rather than transparent. Parts of the source that the chosen x places outside the
            ' strip are clipped.
            g.FillRectangle(Brushes.White, 0, 0, newImg.Width, newImg.Height)
            ' Drawing at the source's own width and height keeps it unscaled, and myX holds the
            ' chosen anchor as a Single.
            g.DrawImage(img0, myX, myY, img0.Width, img0.Height)
        End Using

        ' The Using block disposes only the Graphics, so the new bitmap is returned to the caller
        ' still open.
        getItemFrm = newImg
    End Function


End Class
