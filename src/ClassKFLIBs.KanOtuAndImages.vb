' Works out a kan/otu marker for a move between two sound ids, lays out a grid of bar cells on a
' page, and provides bitmap helpers for colour mapping, recolouring, resizing, cropping and
' pasting into a cell. getKanOtu looks up sound names through db.getS8SoundName and checks tag
' substrings in them, then refines the result with KanOtu_Harotu and FreeKanOtu. calcXYWH must run
' before getGakufuBitmap, because it fills the shared barXYWH array with "x:y:w:h" strings that
' getGakufuBitmap reads by index. It also sets wColumn, hRow and hColumn.
Imports System.Drawing
Imports System.Drawing.Imaging
Partial Public Class ClassKFLIBs


    ''' <summary>
    ''' Returns "id,marker". If the new name has ":LO", ":HK" or ":D", the old id comes back with an
    ''' empty marker. When old0 is 0, a new name with ":K" and no free tag gives "new0,kan".
    ''' Otherwise the marker comes from the old-to-new tag change.
    ''' </summary>
    Public Function getKanOtu(old0 As Integer,
                              new0 As Integer) As String

        Dim os = db.getS8SoundName(old0)
        Dim ns = db.getS8SoundName(new0)

        Dim ko As String = ""
        Dim ii As String = ""
        Dim as0 = (ns.IndexOf(":LO") >= 0)
        Dim hk = (ns.IndexOf(":HK") >= 0)
        Dim dps = (ns.IndexOf(":D") >= 0)

        If as0 Or hk Or dps Then
            ii = CStr(old0)
            ko = ""

        ElseIf old0 = 0 Then
            ii = CStr(new0)
            If ns.IndexOf(":O") >= 0 Then
                ko = "otu"
            End If
            ' This check runs after the ":O" check, so ":K" wins when a name has both.
            If ns.IndexOf(":K") >= 0 Then
                ko = "kan"
            End If

            If FreeKanOtu(ns) Then ko = ""

        Else
            ii = CStr(new0)
            If os.IndexOf(":O") >= 0 And
            ns.IndexOf(":K") >= 0 Then
                ko = "kan"
            End If
            If os.IndexOf(":K") >= 0 And
            ns.IndexOf(":O") >= 0 Then
                ko = "otu"
            End If

            ' The HA/RO/TU adjustment runs before the free check, so a free sound still clears
            ' whatever it produced.
            ko = KanOtu_Harotu(ko, os, ns)
            If FreeKanOtu(ns) Then ko = ""

        End If
        Return ii & "," & ko
    End Function

    ''' <summary>
    ''' True when any listed code appears anywhere in the name. This is a plain substring match, not
    ''' a token match.
    ''' </summary>
    Function FreeKanOtu(Sound As String) As Boolean
        Dim bKKO As Boolean = False

        If Sound.IndexOf("KO") >= 0 Then bKKO = True       '蚕おこし
        If Sound.IndexOf("FR") >= 0 Then bKKO = True

        If Sound.IndexOf("RI") >= 0 Then bKKO = True       '正規リズム
        If Sound.IndexOf("RN") >= 0 Then bKKO = True
        If Sound.IndexOf("II") >= 0 Then bKKO = True
        If Sound.IndexOf("KR") >= 0 Then bKKO = True
        If Sound.IndexOf("PI") >= 0 Then bKKO = True
        If Sound.IndexOf("TA") >= 0 Then bKKO = True
        If Sound.IndexOf("SI") >= 0 Then bKKO = True
        If Sound.IndexOf(":T") >= 0 Then bKKO = True

        Return bKKO
    End Function

    ''' <summary>
    ''' After HA, a move to RO or TU clears a ":K" marker and forces "otu" for ":O". A move from RO
    ''' or TU to HA forces "kan" for ":K" and clears ":O". Within each block the ":O" test comes
    ''' last, so it wins when both tags are present.
    ''' </summary>
    Function KanOtu_Harotu(KanOtu0 As String,
                                 oldSound As String,
                                 newSound As String) As String
        Dim KanOtu = KanOtu0
        Dim bHarotu_Ro As Boolean = False
        Dim bHarotu_Tu As Boolean = False
        If oldSound.IndexOf("HA") >= 0 And
          newSound.IndexOf("RO") >= 0 Then
            bHarotu_Ro = True
        End If
        If oldSound.IndexOf("HA") >= 0 And
          newSound.IndexOf("TU") >= 0 Then
            bHarotu_Tu = True
        End If
        If bHarotu_Ro Or bHarotu_Tu Then
            If newSound.IndexOf(":K") >= 0 Then
                KanOtu = ""
            End If
            If newSound.IndexOf(":O") >= 0 Then
                KanOtu = "otu"
            End If
        End If

        Dim bHarotu_Ha As Boolean = False
        If oldSound.IndexOf("RO") >= 0 And
          newSound.IndexOf("HA") >= 0 Then
            bHarotu_Ha = True
        End If
        If oldSound.IndexOf("TU") >= 0 And
          newSound.IndexOf("HA") >= 0 Then
            bHarotu_Ha = True
        End If
        If bHarotu_Ha Then
            If newSound.IndexOf(":K") >= 0 Then
                KanOtu = "kan"
            End If
            If newSound.IndexOf(":O") >= 0 Then
                KanOtu = ""
            End If
        End If

        Return KanOtu
    End Function


    ''' <summary>
    ''' Columns run right to left. Top and bottom margins are both hFrame. Example: wPaper=1000,
    ''' delFacX=0.05 and nColumn=3 give wFrame=50, gWidth=900, wColumn=300 and sx=650, which is the
    ''' rightmost column.
    ''' </summary>
    Private Sub calcXYWH()

        Dim mRow = CInt(nRow)
        Dim mColumn = nColumn
        Dim wFrame = wPaper * delFacX
        Dim hFrame = hPaper * delFacY
        Dim yFrame = hFrame

        Dim gWidth = wPaper - wFrame * 2
        Dim gHigh = hPaper - hFrame - yFrame


        Dim wColumn = gWidth / mColumn
        Dim hRow = gHigh / mRow


        Dim sx = wPaper - wColumn - wFrame
        Dim sy = yFrame

        ' With a title, slot 0 is a full-height title column at sx. The bars then start one column
        ' to the left, and one fewer column holds bars.
        If writetitle = "Yes" Then
            mColumn -= 1

            ' ReDim takes an upper bound, so the array holds mColumn*mRow+1 entries, with slot 0
            ' plus one per bar.
            ReDim barXYWH(mColumn * mRow)

            barXYWH(0) = sx & ":" & sy & ":" & wColumn & ":" & (gHigh + 1)

            Dim gx = sx - wColumn
            Dim gy = sy
            Dim ii = 1
            For k As Integer = 1 To mColumn
                gy = sy

                For m As Integer = 1 To mRow
                    barXYWH(ii) = gx & ":" & gy & ":" & wColumn & ":" & hRow
                    ii += 1
                    gy = gy + hRow
                Next

                gx = gx - wColumn
            Next

        Else
            ReDim barXYWH(mColumn * mRow)
            ' Without a title, slot 0 is a placeholder 1 unit high, and the bars start in the
            ' rightmost column.
            barXYWH(0) = sx & ":" & sy & ":" & wColumn & ":" & 1

            ' gx and gy are Integer here, so bar positions are rounded, while wColumn and hRow
            ' stay fractional in the strings.
            Dim gx As Integer = sx
            Dim gy As Integer
            Dim ii = 1
            For k As Integer = 1 To mColumn
                gy = sy

                For m As Integer = 1 To mRow
                    barXYWH(ii) = gx & ":" & gy & ":" & wColumn & ":" & hRow
                    ii += 1
                    gy = gy + hRow
                Next

                gx = gx - wColumn
            Next
        End If

        Me.wColumn = wColumn
        Me.hRow = hRow
        ' hColumn is the full grid height, which equals gHigh.
        Me.hColumn = Me.hRow * mRow


    End Sub

    ''' <summary>
    ''' Maps "1" to "12" to fixed colours. Any other text, including empty, gives black, so the
    ''' initial White is never returned.
    ''' </summary>
    Function mycolorRGB(icolor As String) As Color

        Dim mycolor = Color.White
        Select Case icolor
            Case "1"
                mycolor = Color.FromArgb(0, 0, 0)
            Case "2"
                mycolor = Color.FromArgb(192, 0, 0)
            Case "3"
                mycolor = Color.FromArgb(255, 0, 0)
            Case "4"
                mycolor = Color.FromArgb(255, 0, 255)
            Case "5"
                mycolor = Color.FromArgb(228, 108, 10)
            Case "6"
                mycolor = Color.FromArgb(240, 234, 0)
            Case "7"
                mycolor = Color.FromArgb(146, 208, 80)
            Case "8"
                mycolor = Color.FromArgb(0, 176, 80)
            Case "9"
                mycolor = Color.FromArgb(0, 176, 240)
            Case "10"
                mycolor = Color.FromArgb(0, 112, 192)
            Case "11"
                mycolor = Color.FromArgb(0, 32, 96)
            Case "12"
                mycolor = Color.FromArgb(112, 48, 160)
            Case Else
                mycolor = Color.FromArgb(0, 0, 0)
        End Select

        Return mycolor

    End Function

    ''' <summary>
    ''' A pixel whose R+G+B is at least 650 (out of a possible 765) becomes backColor, and every
    ''' darker pixel becomes foreColor. img is changed in place and the same object is returned.
    ''' </summary>
    Function imgChangeColor2(img As Bitmap, foreColor As Color, backColor As Color) As Bitmap
        Dim rback = 650
        For i As Integer = 0 To img.Width - 1
            For k As Integer = 0 To img.Height - 1
                Dim m1 As Color = img.GetPixel(i, k)
                If CInt(m1.R) + m1.G + m1.B < rback Then
                    img.SetPixel(i, k, foreColor)
                Else
                    img.SetPixel(i, k, backColor)
                End If
            Next
        Next
        Return img
    End Function


    ''' <summary>
    ''' CInt rounds the scaled size, and a size that rounds to 0 makes the Bitmap constructor throw.
    ''' The caller owns the new bitmap.
    ''' </summary>
    Function ChangeSizeImg(img0 As Bitmap, facx As Single, facy As Single) As Bitmap

        Dim Width = CInt(img0.Width * facx)
        Dim Height = CInt(img0.Height * facy)

        Dim bmpImg = New Bitmap(Width, Height)
        Using graphic = Graphics.FromImage(bmpImg)
            graphic.DrawImage(img0, 0, 0, Width, Height)
        End Using
        Return bmpImg

    End Function

    ''' <summary>
    ''' Replaces the iPosition-th (1-based) colon field after the first "?" with iOnpu. Example:
    ''' "Q?1:2:3" with iPosition=2 and iOnpu=7 gives "Q?1:7:3". Text without "?" is returned as is,
    ''' and an iPosition past the field count throws.
    ''' </summary>
    Function editGakufuFugou_sound(xFugou As String,
                                   iPosition As Integer,
                                   iOnpu As Integer) As String
        Dim rfugou = ""
        Dim sx = ""

        If xFugou.IndexOf("?") >= 0 Then
            Dim s1 = xFugou.Split("?")            '***2
            Dim qFugou = s1(0)
            Dim s2 = s1(1).Split(":")             '***2
            s2(iPosition - 1) = iOnpu

            sx = ""
            rfugou = qFugou & "?"
            For k As Integer = 0 To s2.GetUpperBound(0) 'Osc2,0',KF1:KF2:KF3
                rfugou = rfugou & sx & s2(k)
                sx = ":"
            Next
        Else
            rfugou = xFugou
        End If

        Return rfugou
    End Function

    Function NewCutImage(img0 As Bitmap, x As Integer, y As Integer, w As Integer, h As Integer) As Bitmap
        Dim b0 As Bitmap

        Try

            Dim r0 = New Rectangle(x, y, w, h)

            b0 = img0.Clone(r0, img0.PixelFormat)
            Return b0


        Catch ex As Exception
            Return img0
        End Try

    End Function


    ''' <summary>
    ''' Parses cell ijp from barXYWH, where CInt rounds fractional values. An image taller than the
    ''' cell is shrunk in height only, and its width is kept even if it overflows the cell. The cell
    ''' is whitened, the image is drawn at its top-left corner, and img1 is changed in place.
    ''' </summary>
    Function getGakufuBitmap(img1 As Bitmap, img2 As Bitmap, ijp As Integer) As Bitmap
        Dim b2 = img2

        Dim ss = barXYWH(ijp).Split(":")
        Dim x = CInt(ss(0))
        Dim y = CInt(ss(1))
        Dim w = CInt(ss(2))
        Dim h = CInt(ss(3))
        Dim fac, fac2
        If b2.Height > h Then
            fac = CSng(h) / CSng(b2.Height)
            fac2 = 1.0
            b2 = ChangeSizeImg(b2, fac2, fac)
        End If

        Using g = Graphics.FromImage(img1)
            g.FillRectangle(Brushes.White, x, y, w, h)
            g.DrawImage(b2, x, y, b2.Width, b2.Height)
        End Using
        ' Only a scaled copy made here is disposed, because img2 belongs to the caller.
        If b2 IsNot img2 Then b2.Dispose()

        Return img1


    End Function


End Class
