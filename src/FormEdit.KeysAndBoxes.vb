' Handles the edit form's key settings and maps numeric ids to the form's numbered PictureBox
' controls. Changing either key combo box writes an offset string into kfLib. myPiano then
' rebuilds its layout with SetPiano and redraws the staff with setGosenFig. The key-line button
' flips the shared OtoKenbanLine flag, pushes it into myPiano and redraws the staff. The lookup
' functions let other code reach a row of boxes by index instead of by control name, but
' out-of-range ids are handled in two different ways, so callers must know which function they are
' using.
Partial Public Class FormEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the staff's key lines. The flag starts True, so the first click turns the lines
    ''' off. Red means on and white means off.
    ''' </summary>
    Private Sub BtnOtoKenban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOtoKenban.Click
        If OtoKenbanLine Then
            OtoKenbanLine = False
            BtnOtoKenban.BackColor = Color.White
        Else
            OtoKenbanLine = True
            BtnOtoKenban.BackColor = Color.Red
        End If
        ' The flag is copied into myPiano before setGosenFig runs, so the redraw uses the new
        ' state rather than the previous one.
        myPiano.gosenOtoKenbanLine = OtoKenbanLine
        ' The staff is redrawn with the current shaku8key, so the key lines follow whatever key
        ' the shakuhachi combo box last set.
        myPiano.setGosenFig(kfLib.shaku8key)
    End Sub

    Private Sub ComboBoxKey_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxKey.SelectedIndexChanged
        'KEY
        Dim i As Integer
        'ComboBoxKey change index
        i = ComboBoxKey.SelectedIndex
        ' The list index is shifted by 7 and stored as a string, so index 0 gives "-7", index 7
        ' gives "0" and index 14 gives "7". If nothing is selected, SelectedIndex is -1 and the
        ' key becomes "-8".
        kfLib.key = CType(i - 7, String)
        ' SetPiano always receives both keys, so changing one combo box reapplies the other's
        ' current value too. In both handlers the piano is rebuilt before the staff figure is
        ' drawn.
        myPiano.SetPiano(kfLib.key, kfLib.shaku8key)
        'ピアノ配置
        myPiano.setGosenFig(kfLib.shaku8key)
        ' The bitmap name uses a one-based number, so index 0 loads "key1" and index 7 loads
        ' "key8". Only this handler updates PictureBoxKey; the shakuhachi key handler shows no
        ' image.
        Dim WName = "key" & CType(i + 1, String)
        Dim b = db.FugouBitmap(WName)
        PictureBoxKey.Image = b
    End Sub


    Private Sub ComboBoxShaku8Key_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxShaku8Key.SelectedIndexChanged
        Dim i As Integer
        i = ComboBoxShaku8Key.SelectedIndex
        ' The offset here is 10 rather than 7, so index 0 gives "-10", index 10 gives "0" and
        ' index 13 gives "3".
        kfLib.shaku8key = CType(i - 10, String)
        myPiano.SetPiano(kfLib.key, kfLib.shaku8key)
        myPiano.setGosenFig(kfLib.shaku8key)
    End Sub

    ''' <summary>
    ''' Returns MarkBox1 to MarkBox15 for ids 1 to 15. There is no Case Else, so any other id leaves
    ''' oPb unset and the function returns Nothing. Callers must keep id in range or check the
    ''' result before using it.
    ''' </summary>
    Public Function MarkBox(ByVal id As Integer) As PictureBox
        Dim oPb As PictureBox
        Select Case id
            Case 1
                oPb = MarkBox1
            Case 2
                oPb = MarkBox2
            Case 3
                oPb = MarkBox3
            Case 4
                oPb = MarkBox4
            Case 5
                oPb = MarkBox5
            Case 6
                oPb = MarkBox6
            Case 7
                oPb = MarkBox7
            Case 8
                oPb = MarkBox8
            Case 9
                oPb = MarkBox9
            Case 10
                oPb = MarkBox10
            Case 11
                oPb = MarkBox11
            Case 12
                oPb = MarkBox12
            Case 13
                oPb = MarkBox13
            Case 14
                oPb = MarkBox14
            Case 15
                oPb = MarkBox15
        End Select
        Return oPb

    End Function

    ''' <summary>
    ''' Ids 1 to 15 map to EditBox1 to EditBox15. Unlike MarkBox, any other id, such as 0, -3 or 16,
    ''' falls through to Case Else and returns EditBox15, so the result is never Nothing.
    ''' </summary>
    Public Function EditBox(ByVal id As Integer) As PictureBox
        Dim oPb As PictureBox
        Select Case id
            Case 1
                oPb = EditBox1
            Case 2
                oPb = EditBox2
            Case 3
                oPb = EditBox3
            Case 4
                oPb = EditBox4
            Case 5
                oPb = EditBox5
            Case 6
                oPb = EditBox6
            Case 7
                oPb = EditBox7
            Case 8
                oPb = EditBox8
            Case 9
                oPb = EditBox9
            Case 10
                oPb = EditBox10
            Case 11
                oPb = EditBox11
            Case 12
                oPb = EditBox12
            Case 13
                oPb = EditBox13
            Case 14
                oPb = EditBox14
            Case 15
                oPb = EditBox15
            ' An out-of-range id silently reuses the last box, so a loop that runs past 15 keeps
            ' drawing into EditBox15 instead of failing.
            Case Else
                oPb = EditBox15
        End Select
        Return oPb
    End Function

    ''' <summary>
    ''' Same pattern as EditBox: ids 1 to 15 pick pbEditBar1 to pbEditBar15, and any other id
    ''' returns pbEditBar15.
    ''' </summary>
    Public Function EditBarBox(ByVal id As Integer) As PictureBox
        Dim oPb As PictureBox
        Select Case id
            Case 1
                oPb = pbEditBar1
            Case 2
                oPb = pbEditBar2
            Case 3
                oPb = pbEditBar3
            Case 4
                oPb = pbEditBar4
            Case 5
                oPb = pbEditBar5
            Case 6
                oPb = pbEditBar6
            Case 7
                oPb = pbEditBar7
            Case 8
                oPb = pbEditBar8
            Case 9
                oPb = pbEditBar9
            Case 10
                oPb = pbEditBar10
            Case 11
                oPb = pbEditBar11
            Case 12
                oPb = pbEditBar12
            Case 13
                oPb = pbEditBar13
            Case 14
                oPb = pbEditBar14
            Case 15
                oPb = pbEditBar15
            Case Else
                oPb = pbEditBar15
        End Select
        Return oPb

    End Function

    ''' <summary>
    ''' Same pattern: ids 1 to 15 pick ShowBox1 to ShowBox15, and any other id returns ShowBox15.
    ''' This keeps the edit, bar and show rows addressable by the same index.
    ''' </summary>
    Public Function EditShowBox(ByVal id As Integer) As PictureBox
        Dim oPb As PictureBox
        Select Case id
            Case 1
                oPb = ShowBox1
            Case 2
                oPb = ShowBox2
            Case 3
                oPb = ShowBox3
            Case 4
                oPb = ShowBox4
            Case 5
                oPb = ShowBox5
            Case 6
                oPb = ShowBox6
            Case 7
                oPb = ShowBox7
            Case 8
                oPb = ShowBox8
            Case 9
                oPb = ShowBox9
            Case 10
                oPb = ShowBox10
            Case 11
                oPb = ShowBox11
            Case 12
                oPb = ShowBox12
            Case 13
                oPb = ShowBox13
            Case 14
                oPb = ShowBox14
            Case 15
                oPb = ShowBox15
            Case Else
                oPb = ShowBox15
        End Select
        Return oPb
    End Function

    ''' <summary>
    ''' Maps ids to the pBox controls up to pBox70. There is no Case Else, so an id with no matching
    ''' Case, including anything below 1 or above 70, returns Nothing, as in MarkBox.
    ''' </summary>
    Public Function PianoBox(ByVal id As Integer) As PictureBox
        Dim oPb As PictureBox
        Select Case id
            Case 1
                oPb = pBox1
            Case 2
                oPb = pBox2
            Case 3
                oPb = pBox3
            Case 4
                oPb = pBox4
            Case 5
                oPb = pBox5
            Case 6
                oPb = pBox6
            Case 7
                oPb = pBox7
            Case 8
                oPb = pBox8
            Case 9
                oPb = pBox9
            Case 10
                oPb = pBox10
            Case 11
                oPb = pBox11
            Case 12
                oPb = pBox12
            Case 13
                oPb = pBox13
            Case 14
                oPb = pBox14
            Case 15
                oPb = pBox15
            Case 16
                oPb = pBox16
            Case 17
                oPb = pBox17
            Case 18
                oPb = pBox18
            Case 19
                oPb = pBox19
            Case 20
                oPb = pBox20
            Case 21
                oPb = pBox21
            Case 22
                oPb = pBox22
            Case 23
                oPb = pBox23
            Case 24
                oPb = pBox24
            Case 25
                oPb = pBox25
            Case 26
                oPb = pBox26
            Case 27
                oPb = pBox27
            Case 28
                oPb = pBox28
            Case 29
                oPb = pBox29
            Case 30
                oPb = pBox30
            Case 31
                oPb = pBox31
            Case 32
                oPb = pBox32
            Case 33
                oPb = pBox33
            Case 34
                oPb = pBox34
            Case 35
                oPb = pBox35
            Case 36
                oPb = pBox36
            Case 37
                oPb = pBox37
            Case 38
                oPb = pBox38
            Case 39
                oPb = pBox39
            Case 40
                oPb = pBox40
            Case 41
                oPb = pBox41
            Case 42
                oPb = pBox42
            Case 43
                oPb = pBox43
            Case 44
                oPb = pBox44
            Case 45
                oPb = pBox45
            Case 46
                oPb = pBox46
            Case 47
                oPb = pBox47
            Case 48
                oPb = pBox48
            Case 50
                oPb = pBox50
            Case 51
                oPb = pBox51
            Case 52
                oPb = pBox52
            Case 53
                oPb = pBox53
            Case 54
                oPb = pBox54
            Case 55
                oPb = pBox55
            Case 56
                oPb = pBox56
            Case 57
                oPb = pBox57
            Case 58
                oPb = pBox58
            Case 59
                oPb = pBox59
            Case 60
                oPb = pBox60
            Case 61
                oPb = pBox61
            Case 62
                oPb = pBox62
            Case 63
                oPb = pBox63
            Case 64
                oPb = pBox64
            Case 65
                oPb = pBox65
            Case 66
                oPb = pBox66
            Case 67
                oPb = pBox67
            Case 68
                oPb = pBox68
            Case 69
                oPb = pBox69
            Case 70
                oPb = pBox70
        End Select
        ' Callers that loop over piano boxes by index must check for Nothing before setting images
        ' or properties on the result.
        Return oPb
    End Function


End Class
