''' <summary>
''' The rules the jobs rest on, a group of related cases a test, through the program's own
''' classes. Sounds are the numbers of ClassDataBase: 4 "RO:OM", 7 "TU:OM", 14 "HA:OM",
''' 16 "RO:KM", 19 "TU:KM", 26 "HA:KM", 1 "ROmmm:LO", 28 "RO:HK", 50 "kRO:OM", 60 "KO:OM".
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' A new score with bar 1 ("9?13:15") loaded into music.
    ''' </summary>
    Private Function Bar1() As ClassKFLIBs
        ' Each call builds its own ClassKFLIBs, so no test sees music left over from another.
        ' ResetKFLIBS loads the start song data first, then setSectionData(1) fills music from bar
        ' 1 of that data.
        Dim kf As New ClassKFLIBs
        kf.ResetKFLIBS(CType(kf.startSongData(), String()))
        kf.setSectionData(1)
        Return kf
    End Function

    ''' <summary>
    ''' Collects the gakufu strings of the first n music entries, so one assert can compare a whole
    ''' run of entries in order.
    ''' </summary>
    Private Function Gakufu(kf As ClassKFLIBs, n As Integer) As String()
        Return kf.music.Take(n).Select(Function(m) m.gakufu).ToArray()
    End Function

    ''' <summary>
    ''' Splits one barXYWH entry at its colons into four numbers, which the tests read as x, y,
    ''' width and height (indices 0 to 3).
    ''' </summary>
    Private Function Rect(kf As ClassKFLIBs, n As Integer) As Double()
        Return kf.barXYWH(n).Split(":").Select(Function(s) CDbl(s)).ToArray()
    End Function

    <Fact>
    Public Sub KanOtuMarksFollowTheRegister()
        Dim kf As New ClassKFLIBs
        ' The result is "sound,mark"; a previous sound of 0 counts as none, so RO:OM gets otu and
        ' RO:KM gets kan.
        Assert.Equal("4,otu", kf.getKanOtu(0, 4))
        Assert.Equal("16,kan", kf.getKanOtu(0, 16))
        Assert.Equal("16,kan", kf.getKanOtu(4, 16))
        Assert.Equal("7,otu", kf.getKanOtu(16, 7))
        ' RO:OM to TU:OM stays in the same register, so no mark follows the comma.
        Assert.Equal("7,", kf.getKanOtu(4, 7))
        ' below RO and above kan: no mark, the previous sound stays
        Assert.Equal("4,", kf.getKanOtu(4, 1))
        Assert.Equal("16,", kf.getKanOtu(16, 28))
        ' KO (FreeKanOtu) never takes a mark
        Assert.Equal("60,", kf.getKanOtu(16, 60))
        Assert.Equal("60,", kf.getKanOtu(0, 60))
        ' HA to RO/TU and RO/TU to HA
        Assert.Equal("4,otu", kf.getKanOtu(14, 4))
        Assert.Equal("19,", kf.getKanOtu(14, 19))
        Assert.Equal("26,kan", kf.getKanOtu(16, 26))
        Assert.Equal("14,", kf.getKanOtu(19, 14))
    End Sub

    <Fact>
    Public Sub TitleColumnTakesSlot0AndMovesBar1Left()
        Dim data = CType(New ClassKFLIBs().startSongData(), String())
        Dim kf As New ClassKFLIBs
        kf.ResetKFLIBS(data)
        Dim t0 = Rect(kf, 0), t1 = Rect(kf, 1)
        ' With the start data the last index is 40 (8 rows of 5); after data(6) becomes "No" it is
        ' 45, one more row of five.
        Assert.Equal(8 * 5, kf.barXYWH.GetUpperBound(0))
        ' The title column is five bar heights plus 1 tall, e.g. a bar height of 100 gives 501;
        ' bar 1 starts one title width to the left of the title's x and shares its top.
        Assert.Equal(5 * t1(3) + 1, t0(3), 3)
        Assert.Equal(t0(0) - t0(2), t1(0), 3)
        Assert.Equal(t0(1), t1(1), 3)

        ' Without the title, slot 0 has a height of 1.0 and bar 1 sits within one unit of slot 0's
        ' x.
        data(6) = "No"
        kf.ResetKFLIBS(data)
        Dim n0 = Rect(kf, 0), n1 = Rect(kf, 1)
        Assert.Equal(9 * 5, kf.barXYWH.GetUpperBound(0))
        Assert.Equal(1.0, n0(3))
        Assert.InRange(n1(0), n0(0) - 1, n0(0) + 1)
        Assert.Equal(n0(1), n1(1), 0)
    End Sub

    <Fact>
    Public Sub PreviousSoundInOneAndTwoParts()
        Dim kf As New ClassKFLIBs
        Dim last = {"", "5", "", "7", "", "", "8", ""}
        ' last holds one entry per bar, read at index bar - 1 and searching back: for bar 5, index
        ' 4 is empty and index 3 gives 7; for bar 3, index 2 is empty and index 1 gives 5.
        Assert.Equal(7, kf.getPreviousSound(last, 5, "No", 2))
        Assert.Equal(8, kf.getPreviousSound(last, 7, "No", 2))
        Assert.Equal(5, kf.getPreviousSound(last, 3, "No", 2))
        Assert.Equal(0, kf.getPreviousSound(last, 1, "No", 2))
        Assert.Equal(0, kf.getPreviousSound(last, 8, "No", 2))
        ' two parts, nRow 2: bars 1-2 and 5-6 are part 1, bars 3-4 and 7 part 2
        Assert.Equal(5, kf.getPreviousSound(last, 5, "Yes", 2))
        Assert.Equal(7, kf.getPreviousSound(last, 7, "Yes", 2))
        Assert.Equal(0, kf.getPreviousSound(last, 3, "Yes", 2))
    End Sub

    <Fact>
    Public Sub RhythmKeepsOldSoundsAndTakesItsOwnCount()
        Dim kf = Bar1()
        kf.music(0).gakufu = "9?5:7"
        ' The first argument is the 1-based entry. The new rhythm keeps the old sounds in order
        ' and pads to its own count (17 here) or drops the extras, as rhythm 1 keeps only 5.
        kf.editSectionData(1, 19)
        Assert.Equal("19?5:7:17", kf.music(0).gakufu)
        kf.editSectionData(1, 53)
        Assert.Equal("53?5:7", kf.music(0).gakufu)
        ' With rmA set, rhythm 53 takes four sounds, the length of the comma list, padded with 15.
        kf.rmA = "a1,a2,a1,a2"
        kf.editSectionData(1, 53)
        Assert.Equal("53?5:7:15:15", kf.music(0).gakufu)
        kf.editSectionData(1, 1)
        Assert.Equal("1?5", kf.music(0).gakufu)
        kf.editSectionData(2, 20)
        Assert.Equal("20?13:15:17", kf.music(1).gakufu)
    End Sub

    <Fact>
    Public Sub RenewSongDataResizesTheSpecialRhythms()
        Dim data = CType(New ClassKFLIBs().startSongData(), String())
        ' rmA (data 11) has three items and data 18 has two. So entries of 53 grow to three by
        ' repeating 7, entries of 68 keep their first and last sound, and 19 is unchanged.
        data(11) = "a1,a2,a1"
        data(18) = "a1,a2"
        data(21) = "0:1:0$0:0:0:1%53?4:7;0:0:0:1%19?5:6"
        data(22) = "0:1:0$0:0:0:1%68?9:11:14"
        data(23) = "0:1:0$0:0:0:1%19?5:6"
        Dim result = CType(New ClassKFLIBs().renewSongData(data), String())
        Assert.Equal("0:1:0$0:0:0:1%53?4:7:7;0:0:0:1%19?5:6", result(21))
        Assert.Equal("0:1:0$0:0:0:1%68?9:14", result(22))
        Assert.Equal("0:1:0$0:0:0:1%19?5:6", result(23))
    End Sub

    <Fact>
    Public Sub EditedSoundAndPositionWrapAround()
        Dim kf = Bar1()
        kf.music(0).gakufu = "19?5:7:9"
        kf.music(1).gakufu = "501#20"
        ' Positions are 1-based. An entry without "?", such as 501#20, comes back unchanged.
        Assert.Equal("19?5:30:9", kf.editGakufuFugou_sound("19?5:7:9", 2, 30))
        Assert.Equal("501#20", kf.editGakufuFugou_sound("501#20", 1, 30))
        ' Entry 1 has three sounds, so position 0 wraps to 3 and position 4 wraps to 1; entry 2
        ' has a single position.
        Assert.Equal(3, kf.calcOnteiPosition(1, 0))
        Assert.Equal(1, kf.calcOnteiPosition(1, 4))
        Assert.Equal(3, kf.calcOnteiPosition(1, 3))
        Assert.Equal(1, kf.calcOnteiPosition(2, 2))
    End Sub

    <Fact>
    Public Sub InsertShiftsDownAndDeleteShiftsUp()
        Dim kf = Bar1()
        Dim entries = {"9?13:15", "60", "501#20", "801"}
        For i As Integer = 0 To 3
            kf.music(i).gakufu = entries(i)
        Next
        kf.music(0).color = "2"
        kf.music(0).y = 10
        kf.music(1).color = "3"
        kf.music(1).y = 40
        kf.music(15).gakufu = "802"
        ' Inserting at entry 2 writes "403" there with color "1" and y 0. Later entries move down
        ' one, and the 802 in slot 15 falls off.
        kf.editSectionData(2, 401)
        Assert.Equal({"9?13:15", "403", "60", "501#20", "801", "0"}, Gakufu(kf, 6))
        Assert.Equal("1", kf.music(1).color)
        Assert.Equal(0, kf.music(1).y)
        Assert.Equal("3", kf.music(2).color)
        Assert.Equal(40, kf.music(2).y)
        Assert.Equal("0", kf.music(15).gakufu)

        kf.music(15).gakufu = "802"
        ' Deleting entry 2 moves later entries up one, so 802 lands in slot 14 and slot 15 becomes
        ' "0".
        kf.editSectionData(2, 402)
        Assert.Equal({"9?13:15", "60", "501#20", "801", "0"}, Gakufu(kf, 5))
        Assert.Equal({"802", "0"}, Gakufu(kf, 16).Skip(14))
        Assert.Equal("3", kf.music(1).color)
    End Sub

    <Fact>
    Public Sub TransposeClampsMapsSpecialFingeringsAndSetsTheLastSound()
        Dim k As New FormKeyLevel
        Dim bar = "5:1:0$0:0:0:1%9?30:3;0:0:0:1%501#20;0:0:0:1%19?50:12:60"
        ' At +5, 3 becomes 8 and 12 becomes 17, while 30 stops at 32; at -5, 3 stops at 1. 50 and
        ' 60 map to other numbers, and the leading field becomes the bar's last new sound (18,
        ' then 8).
        Assert.Equal("18:1:0$0:0:0:1%9?32:8;0:0:0:1%501#20;0:0:0:1%19?9:17:18", CallPrivate(k, "barGakufuNewKey", bar, 5))
        Assert.Equal("8:1:0$0:0:0:1%9?25:1;0:0:0:1%501#20;0:0:0:1%19?1:7:8", CallPrivate(k, "barGakufuNewKey", bar, -5))
        k.Dispose()
    End Sub

    <Fact>
    Public Sub TextInputDropsTheSeparatorCharacters()
        Dim kf = Bar1()
        ' The timers are armed before editSectionData opens its dialogs. The second answer closes
        ' the message box whose captured text, seen(1), lists the dropped characters.
        Dim seen = Answering(Sub(d)
                                 AllControls(d).OfType(Of TextBox).First().Text = "a$b%c?d#e@f;g"
                                 Press("OK")(d)
                             End Sub, Press("OK"))
        kf.editSectionData(2, 601)
        Assert.Equal("601@abcdefg", kf.music(1).gakufu)
        Assert.Contains("$, %, ?, #, @, ;", seen(1))

        ' Cancelling the text dialog leaves entry 2 as it was.
        Answering(Press("Cancel"))
        kf.editSectionData(2, 620)
        Assert.Equal("601@abcdefg", kf.music(1).gakufu)
    End Sub

    <Fact>
    Public Sub PointsOnEdgesOrOutsideBarsSelectBar1()
        Dim f As New Form1
        f.Show()
        Dim bars = CType(GetField(GetField(f, "kfLib"), "barXYWH"), String())
        Dim s = bars(7).Split(":")
        ' Bar 7's top-left corner: a point 5 px inside picks bar 7, while points on its edges, the
        ' title's centre and the page corner all give 1.
        Dim x = CInt(CSng(s(0))), y = CInt(CSng(s(1)))
        Dim t = bars(0).Split(":")
        Dim page As New Bitmap(688, 982)
        Dim at = Function(px As Integer, py As Integer) f.WhichBarID(page, 688, 982, New Point(px, py))
        Assert.Equal(7, at(x + 5, y + 5))
        Assert.Equal(1, at(x, y + 5))
        Assert.Equal(1, at(x + 5, y))
        Assert.Equal(1, at(CInt(CSng(t(0)) + CSng(t(2)) / 2), CInt(CSng(t(1)) + CSng(t(3)) / 2)))
        Assert.Equal(1, at(2, 2))
        f.Close()
    End Sub

    <Fact>
    Public Sub EveryPaletteSymbolHasANameAndDraws()
        Dim db As New ClassDataBase
        Dim kf = Bar1()
        Dim failed As New List(Of String)
        For kind As Integer = 1 To 15
            Dim items = db.GetItemList(kind)
            Assert.InRange(items.Length, 1, 15)
            For Each no In items
                Try
                    Dim name = db.FugouName(no)
                    Assert.NotEqual("", name)
                    ' Bar 1 is reloaded before each symbol, so every symbol starts from the same
                    ' entries.
                    kf.setSectionData(1)
                    ' These numbers take text after "@", which editSectionData would ask for in a
                    ' dialog, as 601 does above; they are written directly.
                    If {601, 602, 603, 620}.Contains(no) Then
                        kf.music(0).gakufu = no & "@x"
                    Else
                        kf.editSectionData(1, no)
                    End If
                    kf.getSectionImg(1, 0)
                    If name.StartsWith("rm") Then
                        ' A rhythm's sound count must equal the number of items in its formatRM
                        ' list.
                        Assert.Equal(kf.formatRM(name).Split(",").Length, kf.music(0).gakufu.Split("?")(1).Split(":").Length)
                    End If
                Catch ex As Exception
                    ' Failures are collected rather than thrown, so one run reports every failing
                    ' number.
                    failed.Add(no & ": " & ex.Message)
                End Try
            Next
        Next
        Assert.Empty(failed)
    End Sub

End Class
