Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reads and calls the forms' private members, for the steps a test cannot drive through a
''' file dialog or a message box.
''' </summary>
Module TestSupport
    Private Const Flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Function GetField(o As Object, name As String) As Object
        Return o.GetType().GetField(name, Flags).GetValue(o)
    End Function

    Function CallPrivate(o As Object, name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, Flags).Invoke(o, args)
    End Function

    ''' <summary>
    ''' Answers the dialogs that a handler opens (file dialogs, message boxes), in turn, while it
    ''' runs. Each answer gets the dialog; the returned list holds each dialog's caption and text.
    ''' </summary>
    Function Answering(ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        AnswerNext(seen, answers, Application.OpenForms.Cast(Of Form).ToList())
        Return seen
    End Function

    ''' <summary>
    ''' Waits for the next dialog on a timer of its own, so that a dialog opened by an answer is
    ''' answered too (a timer does not tick while its own handler runs).
    ''' </summary>
    Private Sub AnswerNext(seen As List(Of String), answers() As Action(Of Form), answered As List(Of Form))
        If seen.Count >= answers.Length Then Return
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Visible)
                               If d Is Nothing OrElse answered.Contains(d) Then Return
                               t.Stop()
                               answered.Add(d)
                               seen.Add(d.Text & "|" & String.Join("|", d.GetType().GetFields(Flags).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) fi.GetValue(d))))
                               Dim answer = answers(seen.Count - 1)
                               AnswerNext(seen, answers, answered)
                               answer(d)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Types fileName into a file dialog's name box (when given) and presses the button.
    ''' </summary>
    Function Press(button As String, Optional fileName As String = Nothing) As Action(Of Form)
        Return Sub(d)
                   Dim all = AllControls(d)
                   If fileName IsNot Nothing Then
                       all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   End If
                   all.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
               End Sub
    End Function

    Function AllControls(c As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In c.Controls
            all.Add(child)
            all.AddRange(AllControls(child))
        Next
        Return all
    End Function
End Module
