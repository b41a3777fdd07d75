' Rewrites the rhythm timing lists inside the note strings of a song held as a string array, and
' builds such a list when a rhythm symbol is chosen. renewSongData drives the bulk rewrite.
' get_mNList counts the comma-separated entries in allSong(11) to allSong(18), and
' get_rmUsedSectionList flags the rows that contain a code from 53 to 68 followed by '?'.
' editOtoNumber splits each flagged row at '$' and ';' and passes every '?' piece to whichRM,
' which has setOtoNumber resize its colon list to the count for that code. editFugouRythm works on
' its own, taking a default timing list from a symbol's name and carrying over old values.
Partial Public Class ClassKFLIBs


#Region "private"

    Private Structure formatXYWH
        Dim x As Integer ' 絶対位置
        Dim y As Integer
        Dim w As Integer ' 色を付ける範囲
        Dim h As Integer
    End Structure
    Public Structure formatGakufu
        Dim y As Integer ' タテ位置
        Dim w As Integer
        Dim h As Integer
        Dim color As String
        Dim id As Integer
        Dim head As String ' id@x@h@w@color
        Dim data As String ' 音符記号
        Dim gakufu As String ' head%data
    End Structure
#End Region

#Region "連譜部分編集"

    ''' <summary>
    ''' Returns newItem, then '?', then a colon-separated timing list. Any values that oldItem
    ''' already holds after its '?' are kept in their positions.
    ''' </summary>
    Private Function editFugouRythm(ByVal newItem As Integer, ByVal oldItem As String) As String
        Dim sResult As String
        Dim sTmp As String

        ' Each constant extends the previous one by one value, so the name's number picks how many
        ' timings the default list has.
        Dim [ON] As Object = "13"
        Dim ON_OFF As Object = "13:15"
        Dim ON_OFF_ON As Object = "13:15:17"
        Dim ON_OFF_ON_OFF As Object = "13:15:17:18"
        Dim ON_OFF_ON_OFF_ON As Object = "13:15:17:18:20"
        Dim ON_OFF_ON_OFF_ON_OFF As Object = "13:15:17:18:20:22"

        Dim strR As Object = db.FugouName(newItem)
        Dim sTaimi As Object = ""


        ' Every test runs and the last match wins, so longer names override shorter ones: "rm1c"
        ' first matches "rm1" and is then replaced by the rmC-based list. If no test matches,
        ' sTaimi stays empty.
        If strR.IndexOf("rm1") >= 0 Then sTaimi = [ON]
        If strR.IndexOf("rm2") >= 0 Then sTaimi = ON_OFF
        If strR.IndexOf("rm3") >= 0 Then sTaimi = ON_OFF_ON
        If strR.IndexOf("rm4") >= 0 Then sTaimi = ON_OFF_ON_OFF
        If strR.IndexOf("rm5") >= 0 Then sTaimi = ON_OFF_ON_OFF_ON
        If strR.IndexOf("rm601") >= 0 Then sTaimi = [ON]
        If strR.IndexOf("rm602") >= 0 Then sTaimi = ON_OFF
        If strR.IndexOf("rm603") >= 0 Then sTaimi = ON_OFF_ON
        If strR.IndexOf("rm604") >= 0 Then sTaimi = ON_OFF_ON_OFF
        If strR.IndexOf("rm605") >= 0 Then sTaimi = ON_OFF_ON_OFF_ON
        If strR.IndexOf("rm606") >= 0 Then sTaimi = ON_OFF_ON_OFF_ON_OFF
        If strR.IndexOf("rm607") >= 0 Then sTaimi = ON_OFF_ON_OFF_ON_OFF
        ' The rm0 and rm1 families with the same letter give the same list, one "15" per comma
        ' entry of the matching rm field.
        If strR.IndexOf("rm0a") >= 0 Then sTaimi = newOtoRM(rmA)
        If strR.IndexOf("rm0b") >= 0 Then sTaimi = newOtoRM(rmB)
        If strR.IndexOf("rm0c") >= 0 Then sTaimi = newOtoRM(rmC)
        If strR.IndexOf("rm0d") >= 0 Then sTaimi = newOtoRM(rmD)
        If strR.IndexOf("rm0e") >= 0 Then sTaimi = newOtoRM(rmE)
        If strR.IndexOf("rm0f") >= 0 Then sTaimi = newOtoRM(rmF)
        If strR.IndexOf("rm0g") >= 0 Then sTaimi = newOtoRM(rmG)
        If strR.IndexOf("rm0h") >= 0 Then sTaimi = newOtoRM(rmH)
        If strR.IndexOf("rm1a") >= 0 Then sTaimi = newOtoRM(rmA)
        If strR.IndexOf("rm1b") >= 0 Then sTaimi = newOtoRM(rmB)
        If strR.IndexOf("rm1c") >= 0 Then sTaimi = newOtoRM(rmC)
        If strR.IndexOf("rm1d") >= 0 Then sTaimi = newOtoRM(rmD)
        If strR.IndexOf("rm1e") >= 0 Then sTaimi = newOtoRM(rmE)
        If strR.IndexOf("rm1f") >= 0 Then sTaimi = newOtoRM(rmF)
        If strR.IndexOf("rm1g") >= 0 Then sTaimi = newOtoRM(rmG)
        If strR.IndexOf("rm1h") >= 0 Then sTaimi = newOtoRM(rmH)
        ' With no '?' in oldItem there are no old timings to keep, so the new default list is used
        ' as is.
        If oldItem.IndexOf("?") < 0 Then
            sTmp = newItem & "?" & sTaimi
            ' 音符の置換(何もしない)
            sResult = sTmp
        Else
            Dim sOldList1 As Object = oldItem.Split("?")(1).Split(":")
            Dim sOldList2 As Object = sTaimi.Split(":")
            sTmp = CStr(newItem) & "?"
            Dim sDiv As Object = ""
            Dim j As Integer
            ' The loop runs over the new list's length, keeping old values position by position
            ' and filling the rest from the defaults. Old "5?20" with new "13:15:17" gives
            ' "newItem?20:15:17". Old "5?13:15:17" with new "15:15" gives "newItem?13:15",
            ' dropping the extra old value.
            For j = 0 To sOldList2.GetUpperBound(0)
                If j <= sOldList1.GetUpperBound(0) Then
                    sTmp += sDiv + sOldList1(j)
                Else
                    sTmp += sDiv + sOldList2(j)
                End If
                sDiv = ":"
            Next
            ' 音符の置換(何もしない)
            sResult = sTmp
        End If
        Return sResult
    End Function
    ''' <summary>
    ''' Produces one "15" per comma-separated entry, so "a,b,c" gives "15:15:15". An empty string
    ''' still splits into one element and gives "15".
    ''' </summary>
    Private Function newOtoRM(ByVal strRM As String) As String
        Dim sRMs() As String = strRM.Split(",")
        Dim str As Object = ""
        Dim sDiv As Object = ""
        Dim i As Integer = 0
        For i = 0 To sRMs.GetUpperBound(0)
            str = str & sDiv & "15"
            sDiv = ":"
        Next
        Return str
    End Function
    ''' <summary>
    ''' Changes allSong in place and returns the same array. Rows 1 to maxRow-1 sit at index
    ''' row+maxProperty+1, matching the indexing in get_rmUsedSectionList.
    ''' </summary>
    Public Function renewSongData(ByVal allSong() As String) As Array
        Dim sTmp As String
        'すべての音符情報に対し、進捗音符文字列を取得
        Dim mNList As Object = get_mNList(allSong)
        Dim rmUsedSectionList As Object = get_rmUsedSectionList(allSong)
        'すべての音符情報に対し、進捗音符文字列を取得
        Dim j As Integer
        For j = 1 To maxRow - 1
            Dim j2 = j + maxProperty + 1
            sTmp = allSong(j2)
            'リズムモード用のとき、%マークのところから取得

            Dim sNewNums As Object = False
            ' Flagged rows hold their own row index, which is at least 1, so any nonzero entry
            ' means the row needs rewriting.
            If rmUsedSectionList(j) <> 0 Then sNewNums = True

            Dim str As Object = ""
            If sNewNums = True Then
                ' 過不足がわりでt:s:f
                Dim sNumTmp As Object = ""
                sNumTmp = editOtoNumber(sTmp, mNList)
                ' An empty result leaves the row unchanged rather than clearing it.
                If sNumTmp <> "" Then
                    str = str + sNumTmp
                    allSong(j2) = str
                End If
            End If
        Next
        Return allSong
    End Function
    Private Function get_mNList(ByVal allSong() As String) As Array
        ' The eight counts map index 0 to 7 onto codes 53–60 and, again, onto 61–68. An empty
        ' field counts as 1 because Split returns one element.
        Dim nA As Integer = allSong(11).Split(",").Length
        Dim nB As Integer = allSong(12).Split(",").Length
        Dim nC As Integer = allSong(13).Split(",").Length
        Dim nD As Integer = allSong(14).Split(",").Length
        Dim nE As Integer = allSong(15).Split(",").Length
        Dim nF As Integer = allSong(16).Split(",").Length
        Dim nG As Integer = allSong(17).Split(",").Length
        Dim nH As Integer = allSong(18).Split(",").Length
        Return New Integer() {nA, nB, nC, nD, nE, nF, nG, nH}
    End Function
    Public Function get_rmUsedSectionList(ByVal allSong() As String) As Array

        Dim i As Integer
        ' Has maxRow+1 slots, all zeroed first. Slot 0 and slot maxRow are never set by the loop.
        Dim ar(maxRow) As Integer
        Dim sTmp As String

        For i = 0 To ar.GetUpperBound(0)
            ar(i) = 0
        Next

        'すべての音符情報に対し、進捗音符文字列を取得
        For i = 1 To maxRow - 1
            sTmp = allSong(i + maxProperty + 1)
            If sTmp <> "" Then
                If sTmp.IndexOf("?") >= 0 Then
                    If sTmp.IndexOf("53?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("54?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("55?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("56?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("57?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("58?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("59?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("60?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("61?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("62?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("63?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("64?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("65?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("66?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("67?") >= 0 Then ar(i) = i
                    If sTmp.IndexOf("68?") >= 0 Then ar(i) = i
                End If
            End If
        Next
        Return ar
    End Function
    ''' <summary>
    ''' Needs at least one '$' in sectionX, since sSplitOne(1) is read. The text up to the first '$'
    ''' is kept with its '$'. Of what follows, only the part before any second '$' is split at ';'
    ''' and rebuilt.
    ''' </summary>
    Private Function editOtoNumber(ByVal sectionX As String, ByVal n() As Integer) As String
        Dim i As Integer
        ' 124$15?...$$16%: と分ける
        Dim sSplitOne As Object = sectionX.Split("$")
        Dim sSec1 As Object = sSplitOne(0) & "$"
        Dim sSec2 As Object = ""
        ' ...$$16%: を ; ごとに分ける
        Dim sRM As Object = sSplitOne(1).Split(";")
        Dim sRM2 As Object = ""
        For i = 0 To sRM.GetUpperBound(0)
            ' Pieces with '?' are replaced by whichRM's result, and dropped if that result is
            ' empty. Other pieces are copied unchanged.
            If sRM(i).IndexOf("?") >= 0 Then
                Dim sA As Object = whichRM(CStr(sRM(i)), n)
                If sA <> "" Then
                    sSec2 += sRM2 & sA
                    sRM2 = ";"
                End If
            Else
                sSec2 += sRM2 & sRM(i)
                sRM2 = ";"
            End If
        Next
        Return CStr(sSec1 & sSec2)
    End Function
    ''' <summary>
    ''' Expects a piece of the form "prefix%code?timings" and rebuilds it with the same prefix and
    ''' code. For example, code 62 uses nARy(1), the count from allSong(12), the same count as code
    ''' 54. Codes outside 53–68 keep their timings unchanged.
    ''' </summary>
    Private Function whichRM(ByVal otoGakufu As String, ByVal nARy() As Integer) As String
        Dim sList1 As Object = otoGakufu.Split("%")
        Dim sKukugiri As Object = sList1(0) & "%"
        Dim sComma As Object = sList1(1).Split("?")
        Dim nRMUnit As Object = CInt(sComma(0))
        Dim nRMTaimingNumber As Object = sComma(1)
        Dim str As Object = nRMTaimingNumber

        If (nRMUnit >= 53 And nRMUnit <= 60) Then
            str = setOtoNumber(CStr(nRMTaimingNumber), nARy(nRMUnit - 53))
        End If

        If (nRMUnit >= 61 And nRMUnit <= 68) Then
            str = setOtoNumber(CStr(nRMTaimingNumber), nARy(nRMUnit - 61))
        End If

        Return CStr(sKukugiri & nRMUnit & "?" & str)
    End Function
    ''' <summary>
    ''' Always returns exactly rmN entries. "13:15:17" with rmN 5 gives "13:15:17:17:17" because
    ''' extra slots repeat the last existing value.
    ''' </summary>
    Private Function setOtoNumber(ByVal otos As String, ByVal rmN As Integer) As String
        Dim s As Object = otos.Split(":")
        Dim m As Object ' 現状調べる音符の総数
        ' 一小節あたりに必要な音符数
        m = s.Length
        Dim sMax(rmN - 1) As String
        Dim i As Integer
        ' 現状の音符数より余分に必要な場合
        For i = 1 To rmN
            Dim t As Object = ""
            If i <= m Then
                t = s(i - 1) ' 存在する部分
            Else
                t = s(m - 1)  ' 新規追加分
            End If
            sMax(i - 1) = CStr(t)  ' 保存
        Next
        ' The final slot always takes the last original value, even when shortening. "13:15:17"
        ' with rmN 2 first fills "13:15", then becomes "13:17".
        sMax(rmN - 1) = CStr(s(m - 1)) ' 連符の場合にも対応
        Dim sTmp As Object = ""
        Dim sDiv As Object = ""
        For i = 1 To rmN
            sTmp += sDiv & sMax(i - 1) ' 疎結合で格納
            sDiv = ":"
        Next
        Return CStr(sTmp)
    End Function



#End Region


End Class
