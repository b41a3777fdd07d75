''' <summary>
''' Shifts every pitch number in a song up or down by a chosen step (-5 to 5) and previews the
''' re-rendered score. ShowDialog keeps the caller's array as songData plus an element copy in sData
''' before the form loads. The Load handler then draws the untouched image. Apply always restarts
''' from sData, rewrites each section through barGakufuNewKey and otoChange, and rebuilds data and
''' image with kfLib. Go Back restores sData and the first image. The caller reads the outcome
''' through getNewKeyGakufuImg and getNewKeySongData once the dialog closes.
''' </summary>
Public Class FormKeyLevel
    Dim db As New ClassDataBase
    Dim kfLib As New ClassKFLIBs
    Dim imgGakufu0 As Bitmap
    Dim sData() As String
    Dim SongData() As String
    Dim newGakufuImg As Bitmap
    ''' <summary>
    ''' Offset in the range -5..5; the combo index is always keyLevel + 5.
    ''' </summary>
    Dim keyLevel As Integer = 0
    ''' <summary>
    ''' Set from a bar's header, then overwritten by otoChange with each shifted number, so it ends
    ''' as the bar's last shifted value.
    ''' </summary>
    Dim LastOto As String = "0"

    Private Sub FormKeyLevel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ControlBox = False
        setInit()
    End Sub

    Overloads Function ShowDialog(Owner As IWin32Window, img0 As Bitmap, ByVal dt As String()) As DialogResult
        Me.StartPosition = FormStartPosition.CenterScreen
        songData = dt
        imgGakufu0 = img0
        newGakufuImg = img0
        'çÏã∆ë—îæÇÃçÏê¨
        Dim n = dt.GetUpperBound(0)
        ' Copied element by element because songData is the caller's own array and gets
        ' overwritten; sData stays the unshifted backup.
        ReDim sData(n)
        For i As Integer = 0 To n
            sData(i) = dt(i)
        Next

        Return MyBase.ShowDialog(Owner)
    End Function

    Private Sub setInit()
        ' Runs from Load, so it relies on the ShowDialog overload above having filled sData first.
        kfLib.ResetKFLIBS(sData)

        Dim barNo = 0 'éËìÆì¸óÕÅ®ìÆÇ©Ç»Ç¢ÇÃÇ≈0Ç≈ÇÊÇ¢ÇÕÇ∏
        Dim oto = "1A" 'éËìÆì¸óÕÅ®ìÆÇ©Ç»Ç¢ÇÃÇ≈0Ç≈ÇÊÇ¢
        Dim effect = 1
        Dim img = kfLib.drawBarLine(imgGakufu0, barNo, oto, effect)
        Me.PictureBoxKey.Image = showPictureBox(img)

        Dim n
        n = New String() {"-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5"}
        ComboBoxKeyLevel.Items.AddRange(n)
        keyLevel = 0
        ' Index 5 is the "0" item; setting it raises SelectedIndexChanged, which recomputes the
        ' same keyLevel.
        ComboBoxKeyLevel.SelectedIndex = 5 + keyLevel
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Dim n = songData.GetUpperBound(0)
        For i As Integer = 0 To n
            songData(i) = sData(i)
        Next
        Me.Close()
    End Sub

    Public Function getNewKeyGakufuImg() As Bitmap
        Return newGakufuImg
    End Function

    Public Function getNewKeySongData() As Array
        Return songData
    End Function

    Private Function showPictureBox(img0 As Bitmap) As Bitmap
        'ÇªÇÃÇ‹Ç‹PictureBoxÇ…ï\é¶
        Dim per = (kfLib.get_hPaper() / kfLib.get_wPaper())
        Dim wPb = PictureBoxKey.Width
        ' Height follows the paper's aspect ratio: a width of 400 with paper 297 by 210 gives
        ' about 566.
        PictureBoxKey.Height = wPb * per
        PictureBoxKey.Width = wPb
        Dim wPb2 = PictureBoxKey.Width
        Dim hPb2 = PictureBoxKey.Height
        Dim canvas As New Bitmap(wPb2, hPb2)

        Using g = Graphics.FromImage(canvas)
            g.DrawImage(img0, 0, 0, wPb2, hPb2)
        End Using
        ' The passed bitmap is disposed here, so callers must not use it after this call.
        img0.Dispose()
        ' The old preview is released before the caller assigns the returned canvas.
        If PictureBoxKey.Image IsNot Nothing Then PictureBoxKey.Image.Dispose()

        Return canvas

    End Function

    Private Sub ComboBoxKeyLevel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxKeyLevel.SelectedIndexChanged
        ' Index 0 gives -5 and index 10 gives +5.
        keyLevel = ComboBoxKeyLevel.SelectedIndex - 5
    End Sub

    Private Sub btnGoBack_Click(sender As Object, e As EventArgs) Handles btnGoBack.Click
        'ÇÕÇ∂ÇﬂÇÃópë‘ÇépÇﬂÇƒï\é¶
        Dim n = sData.GetUpperBound(0)
        For i As Integer = 0 To n
            songData(i) = sData(i)
        Next
        'çÏã∆ë—îæÇÃçÏê¨
        keyLevel = 0
        ComboBoxKeyLevel.SelectedIndex = 5 + keyLevel

        kfLib.ResetKFLIBS(songData)
        Dim barNo = 0 'éËìÆì¸óÕÅ®ìÆÇ©Ç»Ç¢ÇÃÇ≈0Ç≈ÇÊÇ¢ÇÕÇ∏
        Dim oto = "1A" 'éËìÆì¸óÕÅ®ìÆÇ©Ç»Ç¢ÇÃÇ≈0Ç≈ÇÊÇ¢
        Dim effect = True
        Dim img = kfLib.drawBarLine(imgGakufu0, barNo, oto, effect)
        Me.PictureBoxKey.Image = showPictureBox(img)
        ' Go Back also resets the image the caller will receive to the one passed in.
        newGakufuImg = imgGakufu0

    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        btnApply.Text = "更新中"
        ' Restoring from sData first means shifts never accumulate: pressing Apply twice at +2
        ' still gives +2 from the original.
        Dim n = sData.GetUpperBound(0)
        For i As Integer = 0 To n
            songData(i) = sData(i)
        Next
        'çÏã∆ë—îæÇÃçÏê¨
        Dim newKeyLevel As Integer
        newKeyLevel = keyLevel

        kfLib.ResetKFLIBS(songData)
        Dim nSection = kfLib.get_nSection

        ' Sections are numbered from 1; renewGakufuData returns the updated array, which replaces
        ' songData each pass.
        For i As Integer = 1 To nSection
            Dim gakufuBar = kfLib.allGakufu(i)
            Dim bar = barGakufuNewKey(gakufuBar, newKeyLevel)
            songData = kfLib.renewGakufuData(songData, i, bar)
        Next
        ' Reset and full rebuild so shaku8Img and shaku8Data reflect the rewritten notes.
        kfLib.ResetKFLIBS(songData)
        kfLib.getGakufuALL(songData)

        Dim newImg = kfLib.shaku8Img
        songData = kfLib.shaku8Data
        newGakufuImg = newImg
        Dim barNo = 1
        Dim oto = "1A" 'éËìÆì¸óÕÅ®ìÆÇ©Ç»Ç¢ÇÃÇ≈0Ç≈ÇÊÇ¢
        Dim effect = False
        Dim img2 = kfLib.drawBarLine(newImg, barNo, oto, effect)
        Me.PictureBoxKey.Image = showPictureBox(img2)
        btnApply.Text = "試行"
    End Sub

    Private Function barGakufuNewKey(ByVal gakufuBar As String, ByVal changeKey As Integer) As String
        ' A bar is "head:tp:a$token;token;..."; only tokens containing "?" carry pitch numbers,
        ' and all other tokens pass through unchanged.
        Dim c1 = gakufuBar.Split("$")
        Dim hd = c1(0).split(":")
        LastOto = hd(0)
        Dim tp = hd(1)
        Dim a = hd(2)
        Dim gk = c1(1).split(";")
        Dim gk2 = ""
        Dim csp = ""
        For i As Integer = 0 To gk.length - 1
            Dim nm = gk(i)
            Dim nn = nm
            If nm.indexOf("?") >= 0 Then
                nn = otoChange(changeKey, nm)
            Else
                nn = nm
            End If
            gk2 += csp & nn
            csp = ";"
        Next

        ' The head's first field becomes LastOto, so after "5:x:y$A?3:7" shifted by 2 (no name
        ' remaps) the result is "9:x:y$A?5:9"; without pitch tokens the head stays as it was.
        Return (LastOto & ":" & tp & ":" & a & "$" & gk2)
    End Function

    Private Function otoChange(ByVal keyLevel As Integer, ByVal rzm As String) As String
        'zmData.txtÇä÷ÇÃvalueÇê›íË

        Dim ss = rzm.Split("?")
        ' Only the text between the first and second "?" is treated as colon-separated pitch
        ' numbers.
        Dim sent = ss(0) & "?"
        Dim ptrn0 = ss(1)

        Dim ptrn1 = ptrn0.split(":")
        Dim gk = ""
        Dim csp = ""
        Dim digit = 1 '2åÖÇÃà◊èÁëŒâû

        For i As Integer = 0 To ptrn1.length - 1
            ' CInt throws if a pitch field is not numeric.
            Dim rzm0 = CInt(ptrn1(i))
            Dim ptn1 = db.Shaku8Name(rzm0)

            ' Checks run in order and later matches win: a name containing "sHI:OM" also contains
            ' "HI:OM", so 15 is set and then replaced by 14; likewise "kKO:OM" ends at 15.
            If ptn1.indexOf("kRO:OM") >= 0 Then rzm0 = 4
            If ptn1.indexOf("kRO:KM") >= 0 Then rzm0 = 16

            If ptn1.indexOf("kTI:OM") >= 0 Then rzm0 = 11
            If ptn1.indexOf("kTI:KM") >= 0 Then rzm0 = 23

            If ptn1.indexOf("HI:OM") >= 0 Then rzm0 = 15
            If ptn1.indexOf("sHI:OM") >= 0 Then rzm0 = 14
            If ptn1.indexOf("HI:KM") >= 0 Then rzm0 = 27
            If ptn1.indexOf("sHI:KM") >= 0 Then rzm0 = 26
            If ptn1.indexOf("II:KM") >= 0 Then rzm0 = 23
            If ptn1.indexOf("RI:OM") >= 0 Then rzm0 = 14

            If ptn1.indexOf("KO:OM") >= 0 Then rzm0 = 13
            If ptn1.indexOf("kKO:OM") >= 0 Then rzm0 = 15
            If ptn1.indexOf("KR:KM") >= 0 Then rzm0 = 25
            If ptn1.indexOf("sKR:KM") >= 0 Then rzm0 = 23
            If ptn1.indexOf("mKR:KM") >= 0 Then rzm0 = 24
            If ptn1.indexOf("RU:OM") >= 0 Then rzm0 = 6
            If ptn1.indexOf("RU:KM") >= 0 Then rzm0 = 18
            If ptn1.indexOf("UU:OM") >= 0 Then rzm0 = 9
            If ptn1.indexOf("UU:KM") >= 0 Then rzm0 = 21
            If ptn1.indexOf("RN:OM") >= 0 Then rzm0 = 15

            If ptn1.indexOf("FR:OM") >= 0 Then rzm0 = 13


            ' Clamped to 1..32: 30 + 5 gives 32 and 3 - 5 gives 1, so distinct notes at the edges
            ' can collapse to the same value.
            Dim rzm1 = rzm0 + keyLevel
            If rzm1 < 1 Then rzm1 = 1
            If rzm1 > 32 Then rzm1 = 32


            gk += csp & rzm1
            csp = ":"
            LastOto = rzm1
        Next

        Return (sent & gk)
    End Function


    Private Sub btnMsgKeyLevel_Click(sender As Object, e As EventArgs) Handles btnMsgKeyLevel.Click
        MessageBox.Show("全符号の配置が初期状態なり、再配置が必要となります")
    End Sub
End Class
