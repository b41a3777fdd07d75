''' <summary>
''' One test a job, started from the main window's menus as a user starts it; the dialogs that a
''' handler opens are answered while it runs.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' A fresh folder name under the temp path, made unique by a GUID in N format (32 hex digits,
    ''' no hyphens). Under xUnit each test gets its own instance, so every test starts with an empty
    ''' folder and the Empty checks on GetFiles hold.
    ''' </summary>
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "s8jobs" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' Created up front so that save dialogs answered with paths in this folder have somewhere
        ' to write.
        IO.Directory.CreateDirectory(dir)
    End Sub

    Private Function StartMain() As Form1
        Dim f As New Form1
        ' Showing the form raises Load. J1 reads the score and the page right after this returns,
        ' so both must already exist by then.
        f.Show()
        Return f
    End Function

    Private Function SongData(f As Form1) As String()
        ' SetBar writes into the array returned here and expects the form to see the change, so
        ' this must hand back the form's own array rather than a copy.
        Return CType(GetField(f, "SongData"), String())
    End Function

    ''' <summary>
    ''' The score without the empty entries that a redrawn bar writes after its symbols.
    ''' </summary>
    Private Function Meaning(data() As String) As String()
        ' The pattern drops each entry that follows a semicolon and ends in "%0" just before the
        ' next semicolon or the end. For example "0:1:0$0:0:0:1%9?13:15;40:0:0:1%0" becomes
        ' "0:1:0$0:0:0:1%9?13:15". The lookahead consumes nothing, so runs of empty entries are
        ' all removed. An entry right after "$" has no leading semicolon and survives.
        Return data.Select(Function(s) Text.RegularExpressions.Regex.Replace(s, ";[^;]*%0(?=;|$)", "")).ToArray()
    End Function

    ''' <summary>
    ''' The main window's score with bar n (index 19 + n) replaced, as if it had been edited.
    ''' </summary>
    Private Sub SetBar(f As Form1, n As Integer, bar As String)
        ' Bar n sits at score index 19 + n, so bar 1 is entry 20, the entry J1 and J9 read.
        ' Nothing is redrawn here, so the page keeps showing the old bar until some menu action
        ' redraws it.
        SongData(f)(19 + n) = bar
    End Sub

    ''' <summary>
    ''' Whether the shown page has reddish pixels on the frame of bar n (5 px inside the bar).
    ''' </summary>
    Private Function RedFrame(f As Form1, n As Integer) As Boolean
        Dim img = CType(f.PictureBoxGakufu.Image, Bitmap)
        ' Each bar rectangle is stored as "x:y:w:h" in the coordinates of the 688-pixel-wide page.
        Dim s = CType(GetField(GetField(f, "kfLib"), "barXYWH"), String())(n).Split(":")
        ' k scales page coordinates to the shown image. An image 1376 wide gives k = 2.
        Dim k = img.Width / 688.0
        Dim x = CInt((CSng(s(0)) + 5) * k), w = CInt((CSng(s(2)) - 10) * k)
        ' The rectangle is inset by 5 on each side. Width and height shrink by 10, so
        ' "40:100:200:80" at k = 1 gives x = 45, y = 105, w = 190, h = 70.
        Dim y = CInt((CSng(s(1)) + 5) * k), h = CInt((CSng(s(3)) - 10) * k)
        For i As Integer = x - 1 To x + w + 1
            For j As Integer = y - 1 To y + h + 1
                ' Only pixels within one pixel of any of the four sides count, a band three pixels
                ' thick. A frame drawn slightly off still matches, while red symbols inside the
                ' bar are ignored.
                Dim onEdge = Math.Abs(i - x) <= 1 Or Math.Abs(i - x - w) <= 1 Or Math.Abs(j - y) <= 1 Or Math.Abs(j - y - h) <= 1
                Dim c = img.GetPixel(i, j)
                ' Reddish means red beats both green and blue by more than 40. (200,100,100)
                ' passes and (200,170,100) fails. The first such edge pixel ends the scan.
                If onEdge AndAlso CInt(c.R) > CInt(c.G) + 40 AndAlso CInt(c.R) > CInt(c.B) + 40 Then Return True
            Next
        Next
        Return False
    End Function

    Private Function Pixels(img As Bitmap) As Integer()
        ' Locking as 32bpp ARGB turns every pixel into one Integer whatever the stored format. J6
        ' can then compare entries with Color.ToArgb.
        Dim d = img.LockBits(New Rectangle(0, 0, img.Width, img.Height), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
        Dim p(img.Width * img.Height - 1) As Integer
        ' Copying width × height integers in one block works because 32bpp rows need no padding,
        ' so the stride is width × 4.
        Runtime.InteropServices.Marshal.Copy(d.Scan0, p, 0, p.Length)
        img.UnlockBits(d)
        Return p
    End Function

    Private Function Same(a As Image, b As Image) As Boolean
        ' Both images must be bitmaps. They count as the same only when their pixel arrays match
        ' entry for entry.
        Return Pixels(CType(a, Bitmap)).SequenceEqual(Pixels(CType(b, Bitmap)))
    End Function

    <Fact>
    Public Sub J1_StartShowsNewScoreWithBar1Framed()
        Dim f = StartMain()
        Dim defaults = CType(New ClassKFLIBs().startSongData(), String())
        ' The first 19 entries are the header, which a new score takes unchanged from
        ' startSongData.
        Assert.Equal(defaults.Take(19), SongData(f).Take(19))
        Assert.EndsWith("%9?13:15", Meaning(SongData(f))(20))
        Dim page = CType(GetField(f, "imgALLGakufu"), Bitmap)
        Assert.Equal(New Size(688, 982), page.Size)
        ' A new score opens with bar 1 selected, so only bar 1 carries the red frame.
        Assert.True(RedFrame(f, 1))
        Assert.False(RedFrame(f, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub J2_ClickOnBar7SelectsIt()
        Dim f = StartMain()
        Dim s = CType(GetField(GetField(f, "kfLib"), "barXYWH"), String())(7).Split(":")
        Dim k = f.PictureBoxGakufu.Width / 688.0
        ' The handler gets EventArgs.Empty, which has no location, so the real cursor is first
        ' moved to the bar's centre. The scale here comes from the picture box width, not the
        ' image width as in RedFrame.
        Cursor.Position = f.PictureBoxGakufu.PointToScreen(New Point(CInt((CSng(s(0)) + CSng(s(2)) / 2) * k), CInt((CSng(s(1)) + CSng(s(3)) / 2) * k)))
        CallPrivate(f, "PictureBoxGakufu_Click", f.PictureBoxGakufu, EventArgs.Empty)
        Assert.Equal(7, GetField(f, "SectionID"))
        Assert.Equal("第7小節が選択されました", f.Text)
        ' Selection moves the frame, so bar 1 must lose it.
        Assert.True(RedFrame(f, 7))
        Assert.False(RedFrame(f, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub J3_SaveAsWritesThePairIntoTheChosenFolder()
        Dim f = StartMain()
        ' Answers are used in order. Cancelling the file dialog leads to a message, which seen(1)
        ' records and OK closes.
        Dim seen = Answering(Press("Cancel"), Press("OK"))
        f.ToolStripMenuItemSave.PerformClick()
        Assert.Contains("ファイル名が未指定です", seen(1))
        Assert.Empty(IO.Directory.GetFiles(dir))

        ' The name is given without an extension. The pair song.s8 and song.png is expected, and
        ' the .s8 file must match the score line for line.
        seen = Answering(Press("Save", IO.Path.Combine(dir, "song")), Press("OK"))
        f.ToolStripMenuItemSave.PerformClick()
        Assert.Contains("song, が保存されました", seen(1))
        Assert.Equal(SongData(f), IO.File.ReadAllLines(IO.Path.Combine(dir, "song.s8")))
        ' Using disposes the bitmap, which releases the file.
        Using png As New Bitmap(IO.Path.Combine(dir, "song.png"))
            Assert.Equal(New Size(688, 982), png.Size)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub J4_SaveOverAsksForANameFirstThenRewritesThePair()
        Dim f = StartMain()
        ' Save-over with no name yet only shows a message asking for one and writes nothing.
        Dim seen = Answering(Press("OK"))
        f.ToolStripMenuItemSaveOver.PerformClick()
        Assert.Contains("ファイル名を付けて保存してください", seen(0))
        Assert.Empty(IO.Directory.GetFiles(dir))

        Answering(Press("Save", IO.Path.Combine(dir, "song")), Press("OK"))
        f.ToolStripMenuItemSave.PerformClick()
        ' Deleting the pair first proves that save-over writes both files again rather than
        ' finding the old ones.
        IO.File.Delete(IO.Path.Combine(dir, "song.s8"))
        IO.File.Delete(IO.Path.Combine(dir, "song.png"))
        seen = Answering(Press("OK"))
        f.ToolStripMenuItemSaveOver.PerformClick()
        Assert.Contains("song, が上書き保存されました", seen(0))
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "song.s8")))
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "song.png")))
        f.Close()
    End Sub

    <Fact>
    Public Sub J5_OpenReadsASavedPairBack()
        Dim f = StartMain()
        Answering(Press("OK"))
        ' Turning the auto option off sets entry 10 to "No". A fresh window holds "Yes" there, so
        ' an equal score after Open proves the file was read.
        f.NotAutoKanOtu.PerformClick()
        Answering(Press("Save", IO.Path.Combine(dir, "song")), Press("OK"))
        f.ToolStripMenuItemSave.PerformClick()
        Dim saved = SongData(f)
        f.Close()

        Dim g = StartMain()
        Assert.Equal("Yes", SongData(g)(10))
        Answering(Press("Open", IO.Path.Combine(dir, "song.s8")))
        g.ToolStripMenuItemOpen.PerformClick()
        Assert.Equal(saved, SongData(g))
        Assert.Equal(New Size(688, 982), CType(GetField(g, "imgALLGakufu"), Bitmap).Size)
        Assert.Equal("ファイル名:song", g.Text)

        ' The .s8 file is moved away from its .png. Opening it alone must fail with a message and
        ' leave the title and the stored path on the earlier song.s8.
        IO.File.Move(IO.Path.Combine(dir, "song.s8"), IO.Path.Combine(dir, "alone.s8"))
        Dim seen = Answering(Press("Open", IO.Path.Combine(dir, "alone.s8")), Press("OK"))
        g.ToolStripMenuItemOpen.PerformClick()
        Assert.Contains("指定されたファイルが見つかりません。", seen(1))
        Assert.Equal("ファイル名:song", g.Text)
        Assert.Equal(IO.Path.Combine(dir, "song.s8"), GetField(g, "MyFileNameTxt"))
        g.Close()
    End Sub

    <Fact>
    Public Sub J6_PrintImageLinesWidthsAndSave()
        Dim f = StartMain()
        Dim a1 As Bitmap = Nothing, b1 As Bitmap = Nothing, a4 As Bitmap = Nothing, a2 As Bitmap = Nothing
        Answering(Sub(d)
                      Dim p = CType(d, FormPrint)
                      ' Each snapshot is cloned so that later button clicks cannot alter it before
                      ' the comparisons.
                      a1 = CType(GetField(p, "imgPrint"), Bitmap).Clone()
                      p.btn1B.PerformClick()
                      b1 = CType(GetField(p, "imgPrint"), Bitmap).Clone()
                      p.btn2A.PerformClick()
                      a2 = CType(GetField(p, "imgPrint"), Bitmap).Clone()
                      p.RadioButtonLine4.Checked = True
                      p.btn1A.PerformClick()
                      a4 = CType(GetField(p, "imgPrint"), Bitmap).Clone()
                      ' Each Save click uses the next Press("Save") answer. Files get "shaku8"
                      ' added before the extension, so page.jpg becomes pageshaku8.jpg.
                      p.btnSave.PerformClick()
                      p.btnSave.PerformClick()
                      p.btnCancel.PerformClick()
                  End Sub, Press("Save", IO.Path.Combine(dir, "page.jpg")), Press("Save", IO.Path.Combine(dir, "again.jpg")))
        f.ToolStripMenuPrint.PerformClick()
        Assert.False(Same(a1, b1))
        Assert.False(Same(a1, a2))
        Assert.False(Same(a1, a4))
        ' The print image must not hold pure red, unlike the screen page, where the selected bar
        ' is framed red.
        Assert.DoesNotContain(Pixels(a1), Function(p) p = Color.Red.ToArgb())
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "pageshaku8.jpg")))
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "againshaku8.jpg")))
        f.Close()
    End Sub

    <Fact>
    Public Sub J7_VersionBox()
        Dim f = StartMain()
        Dim seen = Answering(Press("OK"))
        f.ToolStripMenuItemVersion.PerformClick()
        ' The expected text has the box's title before the bar and its message after it.
        Assert.StartsWith("Version情報|Shaku8Editor002  Version 1.2", seen(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub J8_ExitClosesTheMainWindow()
        Dim f = StartMain()
        f.ToolStripMenuItemFinish.PerformClick()
        ' Exit must dispose the window, not merely hide it.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub J9_EditTheSelectedBar()
        Dim f = StartMain()
        Dim original = Meaning(SongData(f))
        Answering(Sub(d)
                      Dim e = CType(d, FormEdit)
                      CallPrivate(e, "EditBox_Click", e.EditBox1, EventArgs.Empty)
                      e.KindBox15.PerformClick()
                      CallPrivate(e, "MarkBox_Click", e.MarkBox1, EventArgs.Empty)
                      e.btnCancel.PerformClick()
                  End Sub)
        f.MenuEdit.PerformClick()
        ' Cancel must leave the score's meaning unchanged. Meaning is used because a redraw may
        ' add empty entries.
        Assert.Equal(original, Meaning(SongData(f)))

        Dim before = CType(f.PictureBoxGakufu.Image.Clone(), Image)
        Dim inserted, steps As New List(Of String)
        ' staffOn is cloned because the staff picture is drawn again on toggle. staffOff is taken
        ' last, so it needs no clone.
        Dim staffOn As Image = Nothing, staffOff As Image = Nothing
        Dim seen = Answering(
            Sub(d)
                Dim e = CType(d, FormEdit)
                Dim music = Function() CType(GetField(e, "kfLib"), ClassKFLIBs).music.Take(4).Select(Function(m) m.gakufu).ToList()
                Dim click = Sub(handler As String, box As Control) CallPrivate(e, handler, box, EventArgs.Empty)
                click("EditBox_Click", e.EditBox2)
                e.KindBox3.PerformClick()
                click("MarkBox_Click", e.MarkBox1)
                ' Keys 20, 22 and 50 are expected to set EditOtoID to "2", "3" and "1". The
                ' ShowBox clicks at heights 150 and 50 then give "2" and "1", as checked at 644.
                For Each key In {e.pBox20, e.pBox22, e.pBox50}
                    click("Piano_Click", key)
                    steps.Add(GetField(e, "EditOtoID"))
                Next
                For Each y In {150, 50}
                    Cursor.Position = e.ShowBox2.PointToScreen(New Point(10, y))
                    click("ShowBox_Click", e.ShowBox2)
                    steps.Add(GetField(e, "EditOtoID"))
                Next
                click("EditBox_Click", e.EditBox3)
                e.KindBox13.PerformClick()
                click("MarkBox_Click", e.MarkBox1)
                click("EditBox_Click", e.EditBox1)
                e.KindBox15.PerformClick()
                click("MarkBox_Click", e.MarkBox1)
                inserted.AddRange(music())
                click("MarkBox_Click", e.MarkBox2)
                e.ComboBoxKey.SelectedIndex = 8
                staffOn = CType(e.pbGosenFig.Image.Clone(), Image)
                ' The staff lines start on, so this click turns them off and redraws the staff
                ' picture.
                e.BtnOtoKenban.PerformClick()
                staffOff = e.pbGosenFig.Image
                e.btnSave.PerformClick()
            End Sub,
            Sub(d)
                ' The answer holds "$" and "%", both forbidden. seen(2) must carry the
                ' forbidden-character message, and the stored entry reads "601@abc" without them.
                AllControls(d).OfType(Of TextBox).First().Text = "ab$c%"
                Press("OK")(d)
            End Sub,
            Press("OK"))
        f.MenuEdit.PerformClick()
        Assert.Equal({"2", "3", "1", "2", "1"}, steps.Select(Function(s) CStr(s)))
        Assert.Contains("文字($, %, ?, #, @, ;)は使用できません", seen(2))
        Assert.Equal({"403", "9?13:15", "19?8:10:50", "601@abc"}, inserted)
        ' The part after "$" is split on ";", and the text after "%" is kept. "0:0:0:1%9?13:15"
        ' gives "9?13:15".
        Dim bar = Meaning(SongData(f))(20).Split("$")(1).Split(";").Select(Function(x) x.Split("%")(1))
        Assert.Equal({"9?13:15", "19?8:10:50", "601@abc"}, bar)
        Assert.Equal("1", SongData(f)(2))
        Assert.False(Same(staffOn, staffOff))
        Assert.False(Same(before, f.PictureBoxGakufu.Image))
        f.Close()
    End Sub

    <Fact>
    Public Sub J10_LayoutMovesLengthensAndColours()
        Dim f = StartMain()
        ' Bar 1 becomes two entries so the layout moves can be seen on each.
        SetBar(f, 1, "0:1:0$0:0:0:1%9?13:15;60:0:0:1%501#20")
        Dim before = CType(f.PictureBoxGakufu.Image.Clone(), Image)
        Answering(Sub(d)
                      Dim l = CType(d, FormLayout)
                      l.move_down.PerformClick()
                      l.where_down.PerformClick()
                      l.move_up.PerformClick()
                      CallPrivate(l, "ColorBtn", l.pbColor3, EventArgs.Empty)
                      l.btnSave.PerformClick()
                  End Sub)
        f.MenuLayout.PerformClick()
        Dim entries = SongData(f)(20).Split("$")(1).Split(";")
        Assert.StartsWith("2:", entries(0))
        Assert.EndsWith("%9?13:15", entries(0))
        ' After the moves and colour 3, the second entry is expected as 62, any number, 22, 3,
        ' with the value after "#" raised from 20 to 22.
        Assert.Matches("^62:\d+:22:3%501#22$", entries(1))
        Assert.False(Same(before, f.PictureBoxGakufu.Image))
        f.Close()
    End Sub

    <Fact>
    Public Sub J11_SongSettingsOkCancelRevert()
        Dim f = StartMain()
        Dim original = Meaning(SongData(f))
        Answering(Sub(d)
                      Dim m = CType(d, FormMusic)
                      m.textTitle.Text = "春の海"
                      m.btnGoTry.PerformClick()
                      m.btnCancel.PerformClick()
                  End Sub)
        f.SettingMySong.PerformClick()
        Assert.Equal(original, Meaning(SongData(f)))

        Answering(Sub(d)
                      Dim m = CType(d, FormMusic)
                      m.textTitle.Text = "春の海"
                      m.checkbtnTitleWrite.Checked = False
                      m.btnGoTry.PerformClick()
                      ' Going back after trying must undo the trial, so saving afterwards still
                      ' leaves the score as it was.
                      m.btnGoBack.PerformClick()
                      m.btnSave.PerformClick()
                  End Sub)
        f.SettingMySong.PerformClick()
        Assert.Equal(original, Meaning(SongData(f)))

        Answering(Sub(d)
                      Dim m = CType(d, FormMusic)
                      m.textTitle.Text = "春の海"
                      m.checkbtnGassou.Checked = True
                      m.btnGoTry.PerformClick()
                      m.btnSave.PerformClick()
                  End Sub)
        f.SettingMySong.PerformClick()
        Assert.Equal("春の海", SongData(f)(7))
        ' The title lands in entry 7, and the checked box gives "Yes" in entry 5.
        Assert.Equal("Yes", SongData(f)(5))
        f.Close()
    End Sub

    <Fact>
    Public Sub J12_SpecialRhythmRebuildsTheBarsThatUseIt()
        Dim f = StartMain()
        ' Bar 2 is given symbol 53, so the rhythm change has a bar to rebuild.
        SetBar(f, 2, "0:1:0$0:0:0:1%53?13:15")
        Dim original = Meaning(SongData(f))
        Answering(Sub(d)
                      Dim r = CType(d, FormRhythm)
                      r.btnPlus.PerformClick()
                      r.rmBtnCancel.PerformClick()
                  End Sub)
        f.SettingRhythm.PerformClick()
        Assert.Equal(original, Meaning(SongData(f)))

        Answering(Sub(d)
                      Dim r = CType(d, FormRhythm)
                      r.btnPlus.PerformClick()
                      CallPrivate(r, "pBoxRmFugou", r.pBoxRmFugou3, EventArgs.Empty)
                      r.rmBtnSave.PerformClick()
                  End Sub, Press("OK"))
        f.SettingRhythm.PerformClick()
        Assert.Equal("bs1,a2,a1", SongData(f)(11))
        ' Entry 21 is bar 2 (19 + 2), which gains a third length, ":15". It stays framed because
        ' it uses the special rhythm.
        Assert.EndsWith("%53?13:15:15", Meaning(SongData(f))(21))
        Assert.True(RedFrame(f, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub J13_TransposeOkCancelRevert()
        Dim f = StartMain()
        Dim original = Meaning(SongData(f))
        Dim page = GetField(f, "imgALLGakufu")
        For Each finish In {"cancel", "revert"}
            Answering(Sub(d)
                          Dim k = CType(d, FormKeyLevel)
                          k.ComboBoxKeyLevel.SelectedIndex = 7
                          k.btnApply.PerformClick()
                          If finish = "cancel" Then
                              k.btnCancel.PerformClick()
                          Else
                              k.btnGoBack.PerformClick()
                              k.btnSave.PerformClick()
                          End If
                      End Sub)
            f.SettingSongKey.PerformClick()
            Assert.Equal(original, Meaning(SongData(f)))
            ' Assert.Same demands the very same bitmap object, so neither cancel nor revert may
            ' redraw the page.
            Assert.Same(page, GetField(f, "imgALLGakufu"))
        Next

        Answering(Sub(d)
                      Dim k = CType(d, FormKeyLevel)
                      k.ComboBoxKeyLevel.SelectedIndex = 7
                      k.btnApply.PerformClick()
                      k.btnSave.PerformClick()
                  End Sub)
        f.SettingSongKey.PerformClick()
        ' Index 7 raises both numbers of bar 1's first symbol by 2, from 13:15 to 15:17.
        Assert.EndsWith("%9?15:17", Meaning(SongData(f))(20))
        f.Close()
    End Sub

    <Fact>
    Public Sub J14_AutoKanOtuOffAndOn()
        Dim f = StartMain()
        Dim seen = Answering(Press("OK"))
        f.NotAutoKanOtu.PerformClick()
        Assert.Equal("No", SongData(f)(10))
        Assert.Contains("各小節を再編集や再配置を行うと更新されます", seen(0))
        Answering(Press("OK"))
        f.AutoKanOtu.PerformClick()
        Assert.Equal("Yes", SongData(f)(10))
        f.Close()
    End Sub

    <Fact>
    Public Sub J15_BarLineStyles()
        Dim f = StartMain()
        Dim shown As New List(Of Image)
        ' Each style click redraws the page. Neighbouring snapshots must differ, and LineType
        ' keeps the last choice.
        For Each item In {f.Line1A, f.Line1B, f.Line2A, f.Line2B}
            item.PerformClick()
            shown.Add(CType(f.PictureBoxGakufu.Image.Clone(), Image))
        Next
        Assert.Equal("2B", GetField(f, "LineType"))
        For i As Integer = 1 To 3
            Assert.False(Same(shown(i - 1), shown(i)))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub J16_RedFramesOnBarsWithSpecialRhythms()
        Dim f = StartMain()
        ' Symbol 61 in bar 3 is expected to count as a special rhythm, so bar 3 is framed only
        ' while the show option is on.
        SetBar(f, 3, "0:1:0$0:0:0:1%61?13:15")
        f.myRmSectionShow.PerformClick()
        Assert.True(RedFrame(f, 3))
        Assert.False(RedFrame(f, 2))
        f.myRmSectionNotShow.PerformClick()
        Assert.False(RedFrame(f, 3))
        f.Close()
    End Sub

End Class
