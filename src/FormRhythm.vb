' Edits the eight rhythm patterns A to H, which ClassKFLIBs holds as comma-separated strings, and
' writes them back into the song data. ShowDialog stores the song array. Load then resets
' ClassKFLIBs from it, copies each pattern into a 12-slot array plus a count, and makes pattern A
' the edit target. The rmEdit* fields hold the selected pattern, and changeRizumuAndImg writes
' them back to that letter's fields before loading another. Each edit ends with setImg redrawing
' the preview, with the cursor note in red, and save joins the patterns back into strings before
' asking ClassKFLIBs for the updated song data.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Public Class FormRhythm
    'パラメータをメモリーに格納
    Private SongData() As String = Nothing

    Private db As New ClassDataBase
    Private kfLib As New ClassKFLIBs

    Private wColumn = 50
    Private hGakufu = 200

    Private Sub FormRhythm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Text = "特殊リズムの作成"


        ' kfLib is reset from the song array before setRhythmData reads its rmA to rmH strings.
        kfLib.ResetKFLIBS(SongData)

        Call setRhythmData()

        ' showBox draws once from the field defaults (six notes and a placeholder array); the
        ' lines below then select pattern A and redraw.
        Call showBox()

        ' rmEditFrm takes the same array object as rmFrmA, so setFormat writes land in pattern A
        ' directly, while the count is a copy that only changeRizumuAndImg writes back.
        rmEditName = "A"
        rmEditNumber = rmNA
        rmEditFrm = rmFrmA
        rmEditRenpuFlag = False
        rmEditOtoX = 1
        ' Setting Checked can raise cBoxRenpu_CheckedChanged, which redraws as well.
        cBoxRenpu.Checked = rmEditRenpuFlag

        Call setImg()

    End Sub
    ''' <summary>
    ''' Hides the base ShowDialog so that the song array is stored before Load runs; with the
    ''' control box off, the form is closed through the save and cancel buttons.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, ByVal dt() As String) As System.Windows.Forms.DialogResult
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        SongData = dt
        Return MyBase.ShowDialog(Owner)
    End Function
    ''' <summary>
    ''' After a save this is the array returned by getSongDataNewProperty.
    ''' </summary>
    Public Function getDataGakufu_Rhythm() As Array
        Return SongData
    End Function

    ''' <summary>
    ''' Per-pattern note formats, 12 slots each to match the count cap in btnPlus_Click; only the
    ''' first rmN* entries are used when saving.
    ''' </summary>
    Private rmFrmA = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmB = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmC = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmD = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmE = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmF = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmG = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}
    Private rmFrmH = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}

    ''' <summary>
    ''' Note count per pattern, kept between 2 and 12 by the plus and minus buttons.
    ''' </summary>
    Private rmNA = 2
    Private rmNB = 2
    Private rmNC = 2
    Private rmND = 2
    Private rmNE = 2
    Private rmNF = 2
    Private rmNG = 2
    Private rmNH = 2

    Private rmRA = False
    Private rmRB = False
    Private rmRC = False
    Private rmRD = False
    Private rmRE = False
    Private rmRF = False
    Private rmRG = False
    Private rmRH = False

    ''' <summary>
    ''' State of the pattern being edited: note count, letter, 1-based cursor note, connected-notes
    ''' flag and its format array.
    ''' </summary>
    Private rmEditNumber = 6
    Private rmEditName = "A"
    Private rmEditOtoX = 1
    Private rmEditRenpuFlag = False
    Private rmEditFrm = New String() {"a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1", "a1"}


    ''' <summary>
    ''' Saving runs before DialogResult is set, so SongData is already updated when the caller sees
    ''' OK.
    ''' </summary>
    Private Sub rmBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmBtnSave.Click
        Call saveNewRizumu()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub rmBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmBtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both the radio button that turns off and the one that turns on raise this; the checked
    ''' button latest in A to H order wins, and A is used when none is checked.
    ''' </summary>
    Private Sub rbtnRm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles rm0a.CheckedChanged,
            rm0b.CheckedChanged, rm0d.CheckedChanged, rm0c.CheckedChanged,
            rm0e.CheckedChanged, rm0f.CheckedChanged,
            rm0g.CheckedChanged, rm0h.CheckedChanged

        Dim str = "A"
        If rm0a.Checked = True Then
            str = "A"
        End If
        If rm0b.Checked = True Then
            str = "B"
        End If
        If rm0c.Checked = True Then
            str = "C"
        End If
        If rm0d.Checked = True Then
            str = "D"
        End If
        If rm0e.Checked = True Then
            str = "E"
        End If
        If rm0f.Checked = True Then
            str = "F"
        End If
        If rm0g.Checked = True Then
            str = "G"
        End If
        If rm0h.Checked = True Then
            str = "H"
        End If

        Call changeRizumuAndImg(str)
    End Sub
    ''' <summary>
    ''' Picks the symbol by the digit in the clicked box's name, which is read late-bound under
    ''' Option Strict Off. For example, pBoxRmFugou3 contains 3, so it calls setFormat(3) and stores
    ''' bs1.
    ''' </summary>
    Private Sub pBoxRmFugou(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles pBoxRmFugou1.Click, pBoxRmFugou2.Click, pBoxRmFugou3.Click,
        pBoxRmFugou4.Click, pBoxRmFugou5.Click, pBoxRmFugou6.Click, pBoxRmFugou7.Click

        Dim strP = sender.name

        If strP.IndexOf("1") >= 0 Then
            Call setFormat(1)
        End If
        If strP.IndexOf("2") >= 0 Then
            Call setFormat(2)
        End If
        If strP.IndexOf("3") >= 0 Then
            Call setFormat(3)
        End If
        If strP.IndexOf("4") >= 0 Then
            Call setFormat(4)
        End If
        If strP.IndexOf("5") >= 0 Then
            Call setFormat(5)
        End If
        If strP.IndexOf("6") >= 0 Then
            Call setFormat(6)
        End If
        If strP.IndexOf("7") >= 0 Then
            Call setFormat(7)
        End If

    End Sub

    ''' <summary>
    ''' Maps symbol 1 to 7 onto a format code and stores it at the cursor note; any other number
    ''' stores an empty string.
    ''' </summary>
    Private Sub setFormat(ByVal iFrm As Integer)

        Dim sFrm = ""
        Select Case iFrm
            Case 1
                sFrm = "x2"
            Case 2
                sFrm = "a1"
            Case 3
                sFrm = "bs1"
            Case 4
                sFrm = "a2"
            Case 5
                sFrm = "bs2"
            Case 6
                sFrm = "a3"
            Case 7
                sFrm = "bs3"
        End Select

        'メモリーの更新
        rmEditFrm(rmEditOtoX - 1) = sFrm

        'イメージの更新
        Call setImg()

    End Sub
    ''' <summary>
    ''' Moves the cursor one note up, stopping at the first note.
    ''' </summary>
    Private Sub rmUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmUp.Click

        rmEditOtoX -= 1

        If rmEditOtoX < 1 Then
            rmEditOtoX = 1
        End If

        Call setImg()

    End Sub

    ''' <summary>
    ''' rmEditOtoX is 1-based and stops at the note count.
    ''' </summary>
    Private Sub rmDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rmDown.Click
        rmEditOtoX += 1

        If rmEditOtoX > rmEditNumber Then
            rmEditOtoX = rmEditNumber
        End If

        Call setImg()
    End Sub

    ''' <summary>
    ''' Raises the count by one, up to 12, the size of every format array. Calling
    ''' changeRizumuAndImg with the current letter writes the new count into that pattern's rmN*
    ''' field and redraws.
    ''' </summary>
    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click

        rmEditNumber += 1

        If rmEditNumber > 12 Then
            rmEditNumber = 12
        End If

        rmNumber.Text = rmEditNumber
        Call changeRizumuAndImg(rmEditName)

    End Sub

    ''' <summary>
    ''' Lowers the count to no less than 2; changeRizumuAndImg then also pulls the cursor back onto
    ''' the last remaining note.
    ''' </summary>
    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus.Click

        rmEditNumber -= 1

        If rmEditNumber < 2 Then
            rmEditNumber = 2
        End If

        rmNumber.Text = rmEditNumber

        Call changeRizumuAndImg(rmEditName)

    End Sub

    ''' <summary>
    ''' Only changes the preview; the flag is not copied into any per-pattern field.
    ''' </summary>
    Private Sub cBoxRenpu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxRenpu.CheckedChanged
        rmEditRenpuFlag = False
        If cBoxRenpu.Checked = True Then
            rmEditRenpuFlag = True
        End If
        Call setImg()
    End Sub
    ''' <summary>
    ''' Splits each kfLib pattern string on commas; the piece count becomes the note count and the
    ''' pieces fill the front of the 12-slot array. For example, a1,bs2,x2 gives count 3 and fills
    ''' slots 0 to 2.
    ''' </summary>
    Private Sub setRhythmData()

        Dim arrA = kfLib.rmA.split(",")
        Dim arrB = kfLib.rmB.split(",")
        Dim arrC = kfLib.rmC.split(",")
        Dim arrD = kfLib.rmD.split(",")
        Dim arrE = kfLib.rmE.split(",")
        Dim arrF = kfLib.rmF.split(",")
        Dim arrG = kfLib.rmG.split(",")
        Dim arrH = kfLib.rmH.split(",")

        rmNA = arrA.length
        rmNB = arrB.length
        rmNC = arrC.length
        rmND = arrD.length
        rmNE = arrE.length
        rmNF = arrF.length
        rmNG = arrG.length
        rmNH = arrH.length

        For i As Integer = 1 To rmNA
            rmFrmA(i - 1) = arrA(i - 1)
        Next i
        For i As Integer = 1 To rmNB
            rmFrmB(i - 1) = arrB(i - 1)
        Next i
        For i As Integer = 1 To rmNC
            rmFrmC(i - 1) = arrC(i - 1)
        Next i
        For i As Integer = 1 To rmND
            rmFrmD(i - 1) = arrD(i - 1)
        Next i
        For i As Integer = 1 To rmNE
            rmFrmE(i - 1) = arrE(i - 1)
        Next i
        For i As Integer = 1 To rmNF
            rmFrmF(i - 1) = arrF(i - 1)
        Next i
        For i As Integer = 1 To rmNG
            rmFrmG(i - 1) = arrG(i - 1)
        Next i
        For i As Integer = 1 To rmNH
            rmFrmH(i - 1) = arrH(i - 1)
        Next i

    End Sub
    ''' <summary>
    ''' Sets the count label and the checkbox, draws a preview, then loads the seven symbol images
    ''' into the clickable boxes in order; boxes 1 and 2 both get rm107.
    ''' </summary>
    Private Sub showBox()

        Dim fugou = New String() {"rm107", "rm107", "rm106", "rm108", "rm109", "rm110", "rm111"}

        rmNumber.Text = 2
        rmEditName = "A"
        cBoxRenpu.Checked = rmRA

        Call setImg()

        For i As Integer = 1 To 7
            Dim imgS = db.FugouBitmap(fugou(i - 1))
            rmFugouBox(i).Image = imgS
        Next i

    End Sub

    ''' <summary>
    ''' Returns pBoxRmFugou1 to 7 for id 1 to 7, and Nothing for any other id.
    ''' </summary>
    Private Function rmFugouBox(ByVal id As Integer) As System.Windows.Forms.PictureBox
        Dim oPb As PictureBox
        Select Case id
            Case 1
                oPb = pBoxRmFugou1
            Case 2
                oPb = pBoxRmFugou2
            Case 3
                oPb = pBoxRmFugou3
            Case 4
                oPb = pBoxRmFugou4
            Case 5
                oPb = pBoxRmFugou5
            Case 6
                oPb = pBoxRmFugou6
            Case 7
                oPb = pBoxRmFugou7
        End Select
        Return oPb
    End Function

    ''' <summary>
    ''' Builds the preview's note string and format list from the edit state, with note numbers
    ''' running from 13 upward by position. Three notes with the flag off give 53?13:14:15 and
    ''' a1,a1,a1; the flag switches the prefix to 61?.
    ''' </summary>
    Private Sub setImg()

        Dim newNumber = rmEditNumber
        Dim editFrm = rmEditFrm
        Dim newX = rmEditOtoX

        Dim newFrm = ""
        Dim newFugou = New Integer() {13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}

        Dim newRenpuFugou = "53?"

        If rmEditRenpuFlag = True Then
            newRenpuFugou = "61?"
        End If

        Dim chars = ""
        Dim charF = ""
        For i As Integer = 0 To newNumber - 1
            newFrm += chars & editFrm(i)
            chars = ","

            newRenpuFugou += charF & newFugou(i)
            charF = ":"
        Next i

        Dim neImg = myGakufuImg(newRenpuFugou, newFrm, newX)

        ' Disposing the previous bitmap before replacing it keeps repeated redraws from leaving
        ' undisposed images behind.
        If pBoxNewRm.Image IsNot Nothing Then pBoxNewRm.Image.Dispose()
        pBoxNewRm.Image = neImg
        rmNumber.Text = rmEditNumber

    End Sub
    ''' <summary>
    ''' Draws each note listed after the ? in gakufu, one below another. Each note image, turned red
    ''' on white when its 1-based position equals edit_oto, is combined with the scaled kan and otu
    ''' images and its format code. The canvas has kfLib's column size; the result is cut to the
    ''' height actually used and passed, with the full gakufu string, to drawRenpuLine.
    ''' </summary>
    Private Function myGakufuImg(ByVal gakufu As String, ByVal frm As String, ByVal edit_oto As Integer) As System.Drawing.Bitmap

        Dim GP As Array
        GP = gakufu.Split("?")(1).Split(":")

        Dim arrFrm = frm.Split(",")

        Dim kanImg = db.getKanOtuImg("kan")
        Dim otoImg = db.getKanOtuImg("otu")

        ' Scale applied to both the width and height of the kan and otu images.
        Dim kanOtoMag = 0.7

        Dim kanR = kfLib.ChangeSizeImg(kanImg, kanOtoMag, kanOtoMag)
        Dim otoR = kfLib.ChangeSizeImg(otoImg, kanOtoMag, kanOtoMag)

        Dim wGakufu = kfLib.wColumn
        ' This local hGakufu hides the field of the same name.
        Dim hGakufu = kfLib.hColumn

        Dim gakufuImg = New Bitmap(wGakufu, hGakufu)

        Dim pointX = 1
        Dim pointY = 1


        Using g = Graphics.FromImage(gakufuImg)

            g.FillRectangle(Brushes.White, 0, 0, gakufuImg.Width, gakufuImg.Height)

            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

            ' pointY starts at 1 and grows by each tile's height, so after the loop it is the
            ' height used for the crop.
            For i As Integer = 0 To GP.GetUpperBound(0)

                Dim num = GP(i)

                Dim varChar = ""

                Dim imgS = db.getS8SoundImg(num)


                Dim img2 = imgS

                If (i + 1) = edit_oto Then
                    img2 = kfLib.imgChangeColor2(imgS, Color.Red, Color.White)
                End If

                Dim bmp3 = kfLib.getRmFrm(img2, kanR, otoR, arrFrm(i), varChar)


                g.DrawImage(bmp3, 0, pointY, bmp3.Width, bmp3.Height)

                pointY = pointY + bmp3.Height

            Next i

        End Using

        Dim imgCutted = kfLib.NewCutImage(gakufuImg,
                                          0,
                                          0,
                                          wGakufu,
                                          pointY)

        imgCutted = kfLib.drawRenpuLine(imgCutted, gakufu)

        Return imgCutted

    End Function
    ''' <summary>
    ''' Joins each pattern's first rmN* formats back into kfLib's strings, then rebuilds the song
    ''' array from kfLib. The selected pattern's array is the same object as its rmFrm* field, and
    ''' its count is written back on every plus or minus, so no switch is needed before saving.
    ''' </summary>
    Private Sub saveNewRizumu()

        kfLib.rmA = getStrRizumu(rmNA, rmFrmA)
        kfLib.rmB = getStrRizumu(rmNB, rmFrmB)
        kfLib.rmC = getStrRizumu(rmNC, rmFrmC)
        kfLib.rmD = getStrRizumu(rmND, rmFrmD)
        kfLib.rmE = getStrRizumu(rmNE, rmFrmE)
        kfLib.rmF = getStrRizumu(rmNF, rmFrmF)
        kfLib.rmG = getStrRizumu(rmNG, rmFrmG)
        kfLib.rmH = getStrRizumu(rmNH, rmFrmH)

        SongData = kfLib.getSongDataNewProperty(SongData)


    End Sub

    ''' <summary>
    ''' Joins the first N entries of L with commas; N of 3 over a1, bs2, x2, ... gives a1,bs2,x2,
    ''' and N below 1 gives an empty string.
    ''' </summary>
    Private Function getStrRizumu(ByVal N As Integer, ByVal L As Array) As String

        Dim newStr = ""
        Dim charV = ""

        For i As Integer = 1 To N
            newStr += charV & L(i - 1)
            charV = ","
        Next i

        Return newStr

    End Function
    ''' <summary>
    ''' Stores the edit state into the old letter's fields, loads the new letter's count and array,
    ''' and clamps the cursor to the new count. Passing the current letter only writes the count
    ''' back and redraws; a letter outside A to H loads nothing.
    ''' </summary>
    Private Sub changeRizumuAndImg(ByVal newName As String)

        Dim oldName = rmEditName
        'ニュー変数に取り込んでいるだけ
        rmEditName = newName

        Select Case oldName
            Case "A"
                rmNA = rmEditNumber
                rmFrmA = rmEditFrm
            Case "B"
                rmNB = rmEditNumber
                rmFrmB = rmEditFrm
            Case "C"
                rmNC = rmEditNumber
                rmFrmC = rmEditFrm
            Case "D"
                rmND = rmEditNumber
                rmFrmD = rmEditFrm
            Case "E"
                rmNE = rmEditNumber
                rmFrmE = rmEditFrm
            Case "F"
                rmNF = rmEditNumber
                rmFrmF = rmEditFrm
            Case "G"
                rmNG = rmEditNumber
                rmFrmG = rmEditFrm
            Case "H"
                rmNH = rmEditNumber
                rmFrmH = rmEditFrm
        End Select


        '今変更する
        Select Case newName
            Case "A"
                rmEditNumber = rmNA
                rmEditFrm = rmFrmA
            Case "B"
                rmEditNumber = rmNB
                rmEditFrm = rmFrmB
            Case "C"
                rmEditNumber = rmNC
                rmEditFrm = rmFrmC
            Case "D"
                rmEditNumber = rmND
                rmEditFrm = rmFrmD
            Case "E"
                rmEditNumber = rmNE
                rmEditFrm = rmFrmE
            Case "F"
                rmEditNumber = rmNF
                rmEditFrm = rmFrmF
            Case "G"
                rmEditNumber = rmNG
                rmEditFrm = rmFrmG
            Case "H"
                rmEditNumber = rmNH
                rmEditFrm = rmFrmH
        End Select
        If rmEditOtoX > rmEditNumber Then
            rmEditOtoX = rmEditNumber
        End If

        Call setImg()


    End Sub

End Class
