''' <summary>
''' The symbol and sound tables, kept in code. Every picture is read from the project's
''' resources by name, so each call returns a new Bitmap.
''' </summary>
Public Class ClassDataBase

    ''' <summary>
    ''' Sounds 0 to 32 as "NAME:REG". 0 is "no sound before"; 1 to 32 go up by semitones, with
    ''' RO otsu at 4. REG is LO below RO, OM for otsu, KM for kan and HK above kan.
    ''' </summary>
    Private s8Sound() As String = {"",
        "ROmmm:LO", "ROmm:LO", "ROm:LO",
        "RO:OM", "TUmm:OM", "TUm:OM", "TU:OM", "REm:OM", "RE:OM", "TIm:OM", "TI:OM", "HAmm:OM", "HAm:OM", "HA:OM", "HAk:OM",
        "RO:KM", "TUmm:KM", "TUm:KM", "TU:KM", "REm:KM", "RE:KM", "TIm:KM", "TI:KM", "HAmm:KM", "HAm:KM", "HA:KM", "HAk:KM",
        "RO:HK", "TUmm:HK", "TUm:HK", "TU:HK", "REm:HK"}

    ''' <summary>
    ''' Special fingerings, sounds 50 to 70 (keys 50 to 70), in the order FormKeyLevel.otoChange
    ''' maps them back onto 1 to 32.
    ''' </summary>
    Private s8Special() As String = {
        "kRO:OM", "kRO:KM", "kTI:OM", "kTI:KM", "HI:OM", "sHI:OM", "HI:KM", "sHI:KM", "II:KM", "RI:OM",
        "KO:OM", "kKO:OM", "KR:KM", "sKR:KM", "mKR:KM", "RU:OM", "RU:KM", "UU:OM", "UU:KM", "RN:OM", "FR:OM"}

    ''' <summary>
    ''' Symbol number to symbol name. The name is also the resource drawn for marks.
    ''' </summary>
    Public Function FugouName(no As Integer) As String
        Select Case no
            Case 0 : Return "shaku0"
            Case 1 To 8 : Return "rm" & (no + 100)          'rm101-rm108
            Case 9 To 18 : Return "rm" & (no + 192)         'rm201-rm210
            Case 19 To 32 : Return "rm" & (no + 282)        'rm301-rm314
            Case 33 To 42 : Return "rm" & (no + 368)        'rm401-rm410
            Case 43 To 48 : Return "rm" & (no + 458)        'rm501-rm506
            Case 53 To 60 : Return "rm0" & Chr(no + 44)     'rm0a-rm0h
            Case 61 To 68 : Return "rm1" & Chr(no + 36)     'rm1a-rm1h
            Case 69 To 75 : Return "rm" & (no + 532)        'rm601-rm607
            Case 101 To 114 : Return "junban" & (no - 100)
            Case 201 To 206 : Return "yasumi" & (no - 200)
            Case 301 To 309 : Return "sp" & (no - 300)
            Case 401 : Return "insdel1"                     'insert
            Case 402 : Return "insdel2"                     'delete
            Case 403 : Return "yasumi001"                   'blank put in by insert
            Case 501 To 509 : Return "souhou" & (no - 500)  '501, 502 are ties
            Case 601 : Return "text601H"
            Case 602 : Return "text602V"
            Case 603 : Return "text603V"
            Case 604 : Return "text604S"
            Case 605 : Return "text605S"
            Case 606 : Return "text606I"
            Case 611 To 619 : Return "text" & no            'tempo words
            Case 620 : Return "text620B"
            Case 701 To 706 : Return "beat" & (no - 700)
            Case 801 To 807 : Return "mark" & (no - 800)
            Case 820 To 830 : Return "mark" & (no - 800)
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' The image drawn in the score; Nothing for a name with no resource.
    ''' </summary>
    Public Function Shaku8Img(name As String) As Bitmap
        Return CType(My.Resources.ResourceManager.GetObject(name), Bitmap)
    End Function

    ''' <summary>
    ''' The picture on a palette or edit box; Nothing leaves the box empty.
    ''' </summary>
    Public Function FugouBitmap(name As String) As Bitmap
        Return Shaku8Img(name)
    End Function

    ''' <summary>
    ''' The symbol numbers of palette kind 1 to 15, at most 15 each.
    ''' </summary>
    Public Function GetItemList(kind As Integer) As Integer()
        Select Case kind
            Case 1 : Return New Integer() {1, 2, 3, 4, 5, 6, 7, 8}
            Case 2 : Return New Integer() {9, 10, 11, 12, 13, 14, 15, 16}
            Case 3 : Return New Integer() {19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32}
            Case 4 : Return New Integer() {33, 34, 35, 36, 37, 38, 39, 40, 41, 42}
            Case 5 : Return New Integer() {43, 44, 45, 46, 47, 48, 69, 70, 71, 72, 73, 74, 75}
            Case 6 : Return New Integer() {53, 54, 55, 56, 57, 58, 59, 60}
            Case 7 : Return New Integer() {61, 62, 63, 64, 65, 66, 67, 68}
            Case 8 : Return New Integer() {101, 102, 103, 104, 105, 106, 107, 108, 109, 110, 111, 112, 113, 114}
            Case 9 : Return New Integer() {201, 202, 203, 204, 205, 206, 701, 702, 703, 704, 705, 706}
            Case 10 : Return New Integer() {301, 302, 303, 304, 305, 306, 307, 308, 309}
            Case 11 : Return New Integer() {501, 502, 503, 504, 505, 506, 507, 508, 509}
            Case 12 : Return New Integer() {801, 802, 803, 804, 805, 806, 807, 820, 821, 822, 823, 824, 825, 826, 827}
            Case 13 : Return New Integer() {601, 602, 603, 604, 605, 606, 620, 828, 829, 830}
            Case 14 : Return New Integer() {611, 612, 613, 614, 615, 616, 617, 618, 619}
            Case Else : Return New Integer() {401, 402, 403}       '15: insert, delete, blank
        End Select
    End Function

    ''' <summary>
    ''' The sound's name "NAME:REG", e.g. "RO:OM".
    ''' </summary>
    Public Function getS8SoundName(sound As Integer) As String
        If sound >= 50 Then Return s8Special(sound - 50)
        Return s8Sound(sound)
    End Function

    ''' <summary>
    ''' "NAME:REG,image", e.g. "kRO:OM,shaku101". Sounds 1 to 32 use shaku1 to shaku32, 50 to 70
    ''' use shaku101 to shaku121, and 0 uses the blank shaku0.
    ''' </summary>
    Public Function Shaku8Name(sound As Integer) As String
        If sound >= 50 Then Return getS8SoundName(sound) & ",shaku" & (sound + 51)
        Return getS8SoundName(sound) & ",shaku" & sound
    End Function

    ''' <summary>
    ''' The sound's glyph, a new Bitmap on every call.
    ''' </summary>
    Public Function getS8SoundImg(sound As Integer) As Bitmap
        Return Shaku8Img(Shaku8Name(sound).Split(",")(1))
    End Function

    ''' <summary>
    ''' "kan" or "otu" gives the kan or otsu mark (shakukan, shakuotu).
    ''' </summary>
    Public Function getKanOtuImg(kind As String) As Bitmap
        Return Shaku8Img("shaku" & kind)
    End Function

    ''' <summary>
    ''' The major scale of a song key -7 to 7 (flats to sharps) as positions 1 to 12, C = 1.
    ''' The tonic moves a fifth (7 semitones) per sharp.
    ''' </summary>
    Public Function GetBaseKey(key As Integer) As Integer()
        Dim tonic = ((key * 7) Mod 12 + 12) Mod 12
        Dim scale = New Integer() {0, 2, 4, 5, 7, 9, 11}
        Dim res(6) As Integer
        For i As Integer = 0 To 6
            res(i) = (tonic + scale(i)) Mod 12 + 1
        Next
        Return res
    End Function

End Class
