' Frames used bars on a copy of the score image and edits the entries of the shared music array.
' rmUsedBar draws the image onto a new white bitmap, then outlines the rectangle from barXYWH for
' each nonzero ID returned by get_rmUsedSectionList. editRmSectionData finds entries whose code
' before "?" is between 53 and 68 and passes each one to editSectionData. editSectionData uses the
' name from db.FugouName to choose an edit: insert, delete, rhythm edit, or storing the ID with a
' suffix. musicInsert and musicDel shift every field of the entries by one slot, so the array
' length never changes.
Option Strict Off
Option Explicit On
Imports System.Drawing
Partial Public Class ClassKFLIBs

    ''' <summary>
    ''' The input bitmap is only read, and the framed copy is returned as a new bitmap.
    ''' </summary>
    Public Function rmUsedBar(ByVal dt() As String, ByVal gakufuImg As Bitmap) As Bitmap
        '使用している小節に枠を描き加える
        Dim listFugou = Me.get_rmUsedSectionList(dt)
        Dim gakufuImgRect = New Bitmap(gakufuImg.Width, gakufuImg.Height)
        Dim margin = 5
        Dim thickness = 1

        Dim rectPen = New Pen(Color.Red, thickness)
        '画像を表示するGraphicsオブジェクトを作成する
        Using g = Graphics.FromImage(gakufuImgRect)

            '画像の背景を白で塗りつぶす
            g.FillRectangle(Brushes.White, 0, 0, gakufuImgRect.Width, gakufuImgRect.Height)
            '画像として描画する
            g.DrawImage(gakufuImg, 0, 0, gakufuImg.Width, gakufuImg.Height)

            For i As Integer = 1 To listFugou.Length
                '小節枠を描く
                Dim ff = listFugou(i - 1)
                ' An ID of zero draws no frame.
                If ff <> 0 Then
                    ' The barXYWH entry is "x:y:w:h", and the frame is inset by margin on each
                    ' side, so "10:20:100:50" becomes a rectangle at 15,25 of size 90 by 40.
                    Dim xywh = barXYWH(ff).Split(":")
                    Dim x, y, w, h
                    x = CInt(xywh(0)) + margin
                    y = CInt(xywh(1)) + margin
                    w = CInt(xywh(2)) - 2 * margin
                    h = CInt(xywh(3)) - 2 * margin
                    g.DrawRectangle(rectPen, x, y, w, h)
                End If
            Next
        End Using
        ' The pen is disposed only after the Using block has finished drawing every frame.
        rectPen.Dispose()
        Return gakufuImgRect
    End Function

    ''' <summary>
    ''' Returns a 1-based mark position that wraps around, or 1 when gakufu has no "?". With gakufu
    ''' "12?a:b:c" there are three marks, so iOto 0 gives 3, iOto 4 gives 1 and iOto 2 gives 2.
    ''' </summary>
    Public Function calcOnteiPosition(ByVal iEditBox As Integer, ByVal iOto As Integer) As Integer
        'iOto: set value
        Dim gakufu = Me.music(iEditBox - 1).gakufu
        If gakufu.IndexOf("?") < 0 Then
            Return 1
        Else
            Dim nMark = gakufu.Split("?")(1).Split(":").Length
            Dim i = iOto

            '音程が入っていない時
            If iOto < 1 Then
                i = nMark
            End If

            If iOto > nMark Then
                i = 1
            End If
            Return i
        End If

    End Function

    Public Sub editRmSectionData()
        For i As Integer = 0 To Me.music.GetUpperBound(0)
            Dim gakufu = Me.music(i).gakufu

            If gakufu.IndexOf("?") >= 0 Then
                Dim g1 = CInt(gakufu.split("?")(0))
                ' The 0-based index i is passed as i + 1 because editSectionData subtracts one.
                If g1 >= 53 And g1 <= 68 Then
                    editSectionData(i + 1, g1)
                End If
            End If

        Next

    End Sub

    Public Sub editSectionData(ByVal iposition As Integer, ByVal newFugouID As Integer)

        ' The code "403" is what an insdel1 edit inserts at the position.
        Dim bl = "403"
        Dim fugou = db.FugouName(newFugouID)
        Dim i = iposition - 1

        Select Case fugou
            Case "insdel1"
                musicInsert(i, bl)
            Case "insdel2"
                musicDel(i)
            Case Else
                ' 速度の場合、現在の速度を維持する
                ' テキストの場合、現在のテキストを維持する
                ' それ以外は、value をその位置の音楽データに書き込む
                If fugou.IndexOf("rm") >= 0 Then
                    Me.music(i).gakufu = editFugouRythm(newFugouID, Me.music(i).gakufu)
                Else
                    ' Names containing souhou1 or souhou2 are stored as ID, "#" and tieInitLength.
                    If fugou.IndexOf("souhou1") >= 0 Or fugou.IndexOf("souhou2") >= 0 Then
                        Me.music(i).gakufu = CStr(newFugouID) & "#" & tieInitLength
                    Else
                        If fugou.IndexOf("text") >= 0 Then
                            Dim f601H = fugou.indexof("601H")
                            Dim f602V = fugou.indexof("602V")
                            Dim f603V = fugou.indexof("603V")
                            Dim f604S = fugou.indexof("604S")
                            Dim f605S = fugou.indexof("605S")
                            Dim f620B = fugou.indexof("620B")

                            ' These four text names ask the user for text, and empty input leaves
                            ' the entry unchanged.
                            If f601H >= 0 Or f602V >= 0 Or f603V >= 0 Or f620B >= 0 Then
                                Dim stext = Me.getCheckInputText

                                If stext <> "" Then
                                    Me.music(i).gakufu = CStr(newFugouID) & "@" & (stext)
                                End If
                            ElseIf f604S >= 0 Or f605S >= 0 Then
                                Me.music(i).gakufu = CStr(newFugouID) & "@"
                            Else
                                'others
                                Me.music(i).gakufu = CStr(newFugouID) & "@"
                            End If
                        Else
                            ' Any other name stores the bare ID, which Option Strict Off converts
                            ' to a string.
                            Me.music(i).gakufu = newFugouID
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Function getCheckInputText() As String
        ' This list includes "?", "#" and "@", which act as separators in gakufu strings, so
        ' removing them stops the typed text from splitting a stored entry.
        Dim cad() = {"$", "%", "?", "#", "@", ";"}
        Dim stext = InputBox("横文字列は4文字まで！ 縦文字列も短く！", "コメント・数値などの入力")
        Dim fuseiIKoumon = False

        For i As Integer = 0 To cad.GetUpperBound(0)
            If stext.IndexOf(cad(i)) >= 0 Then
                stext = stext.replace(cad(i), "")
                fuseiIKoumon = True
            End If
        Next
        If fuseiIKoumon Then
            MessageBox.Show("文字($, %, ?, #, @, ;)は使用できません")
        End If
        Return stext

    End Function
    Private Sub musicInsert(ByVal ip As Integer, ByVal newFugou As String)
        Dim udb_t = music.GetUpperBound(0)
        ' The loop goes from the top down so that each slot is copied before it is overwritten.
        ' The old last entry is lost, and when ip is 0 the index j is clamped so slot 0 copies
        ' itself.
        For i As Integer = udb_t To ip Step -1
            Dim j = i - 1
            If j < 0 Then
                j = 0
            End If
            Me.music(i).y = Me.music(j).y
            Me.music(i).w = Me.music(j).w
            Me.music(i).h = Me.music(j).h
            Me.music(i).color = Me.music(j).color
            Me.music(i).gakufu = Me.music(j).gakufu
        Next
        Me.music(ip).y = 0
        Me.music(ip).w = 0
        Me.music(ip).h = 0
        Me.music(ip).color = "1"
        Me.music(ip).gakufu = newFugou
    End Sub

    Private Sub musicDel(ByVal ip As Integer)
        '音楽データの削除
        Dim udb_t = music.GetUpperBound(0)
        ' Entries after ip move down one place, and the last slot is left empty.
        For i As Integer = ip To udb_t
            ' The index j is clamped so that the last slot copies itself. Only its gakufu is reset
            ' afterwards, so its y, w, h and color keep their old values.
            Dim j = i + 1
            If j > udb_t Then
                j = udb_t
            End If
            Me.music(i).y = Me.music(j).y
            Me.music(i).w = Me.music(j).w
            Me.music(i).h = Me.music(j).h
            Me.music(i).color = Me.music(j).color
            Me.music(i).gakufu = Me.music(j).gakufu
        Next
        Me.music(udb_t).gakufu = "0"
    End Sub

End Class
