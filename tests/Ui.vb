Imports System.IO
''' <summary>
''' Drives Form1 as a user does: shows it, clicks its menu items and answers each modal dialog
''' that a click opens from a timer tick, on the form's own thread.
''' </summary>
Friend Module Ui
    Function Shown() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks item and hands the modal dialogs that open meanwhile to answers, in turn.</summary>
    Sub ClickAnswering(item As ToolStripItem, ParamArray answers() As Action(Of Form))
        Dim seen As New List(Of Form)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal AndAlso Not seen.Contains(o))
                               If d IsNot Nothing AndAlso seen.Count < answers.Length Then
                                   seen.Add(d)
                                   answers(seen.Count - 1)(d)
                               End If
                           End Sub
        t.Start()
        item.PerformClick()
        t.Dispose()
    End Sub

    Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ''' <summary>Clicks the dialog's button with that text.</summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(d) AllControls(d).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>Types text into the dialog's input box (an InputBox, or a file dialog's file name) and accepts.</summary>
    Function Fill(text As String) As Action(Of Form)
        Return Sub(d)
                   AllControls(d).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = text
                   d.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>What a message box says: Mono paints its text, so it is read from the form's fields.</summary>
    Function Said(d As Form) As String
        Return String.Join("|", d.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) fi.GetValue(d)))
    End Function

    ''' <summary>Clicks item, answers its dialogs, and returns what the message box that follows says, closing it.</summary>
    Function MessageAfter(item As ToolStripItem, ParamArray answers() As Action(Of Form)) As String
        Dim message = ""
        ClickAnswering(item, answers.Concat({Sub(d As Form)
                                                 message = Said(d)
                                                 Press("OK").Invoke(d)
                                             End Sub}).ToArray())
        Return message
    End Function

    Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
    End Function
End Module
