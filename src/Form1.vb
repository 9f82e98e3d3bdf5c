' A notepad-style editor form whose menu and toolbar handlers all act on one rich text box, RTB,
' and move its plain text to and from the file whose path is held in fname. Open, Save, Save As
' and New share fname, where an empty path means the text has no file yet, so only then does Save
' ask for a name. Find stores the search text, a snapshot of the text and the match index in
' fields that Find Next continues from, so Find has to run first. Printing walks through the text
' page by page, keeping its place in printed between PrintPage calls. Each toolbar button calls
' the matching menu handler.
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Path of the current file; it starts as Nothing, which VB's string equality treats the same
    ''' as "", so the fname = "" checks also hold before any file is opened or saved.
    ''' </summary>
    Private fname As String
    Private fw As StreamWriter
    Private fr As StreamReader
    Private Sub MnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnOpen.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fname = OpenFileDialog1.FileName
            ' Only the text is loaded into the box, so a file is read as plain text.
            fr = New StreamReader(fname)
            RTB.Text = fr.ReadToEnd()
            fr.Close()
        End If
    End Sub

    Private Sub save()
        ' The StreamWriter(path) constructor creates the file or overwrites it completely.
        Dim fw As New StreamWriter(fname)
        fw.Write(RTB.Text)
        fw.Close()
        ' Reading the file back leaves the box showing exactly what was written to disk.
        Dim fr As New StreamReader(fname)
        RTB.Text = fr.ReadToEnd()
        fr.Close()

    End Sub

    Private Sub MnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnSave.Click
        If fname = "" Then
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fname = SaveFileDialog1.FileName
                save()
            End If
        Else
            save()
        End If
    End Sub

    Private Sub MnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnSaveAs.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fname = SaveFileDialog1.FileName
            save()
        End If
    End Sub

    Private Sub new_f()
        ' Same write as save but with no read-back, because MnNew clears the box right after this
        ' call.
        Dim fw As New StreamWriter(fname)
        fw.Write(RTB.Text)
        fw.Close()
    End Sub

    Private Sub MnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnNew.Click
        Dim answer As Integer
        answer = MessageBox.Show("Save", "", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Yes saves and clears, No discards and clears, and Cancel, or cancelling the save,
        ' leaves text and fname unchanged.
        If answer = DialogResult.Yes Then

            If fname = "" Then
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    fname = SaveFileDialog1.FileName
                    new_f()
                Else
                    Exit Sub
                End If
            Else

                new_f()
            End If
            ' Forgetting the path makes the next Save open the save dialog instead of overwriting
            ' the file just written.
            fname = ""
            RTB.Text = ""
        ElseIf answer = DialogResult.No Then
            Dim fr As StreamReader
            If fname <> "" Then
                If File.Exists(fname) Then
                    fr = New StreamReader(fname)
                    fr.Close()
                End If
                fname = ""
            End If
            RTB.Text = ""
        End If

    End Sub

    Private Sub MnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnPrint.Click
        PrintDialog1.Document = PrintDocument1
        ' The dialog and the document share printer settings, and the choice made in the dialog is
        ' copied back before printing.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDialog1.AllowSomePages = True
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Where the next printed page starts in RTB.Text.
    ''' </summary>
    Private printed As Integer
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The page is laid out in points, since Mono draws printed text in points whatever the page
        ' unit; MarginBounds is in hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim m As Rectangle = e.MarginBounds
        ' One point is 1/72 inch, so a hundredth of an inch is 0.72 points; for example, a margin
        ' at X=100 (one inch) becomes 72 points.
        Dim area As New RectangleF(m.X * 0.72F, m.Y * 0.72F, m.Width * 0.72F, m.Height * 0.72F)
        ' Draws as many whole lines as fit, and asks for another page while text is left.
        Dim rest As String = RTB.Text.Substring(printed)
        Dim chars, lines As Integer
        ' LineLimit keeps a partly fitting last line off the page, so chars counts only characters
        ' on whole lines.
        Dim format As New StringFormat(StringFormatFlags.LineLimit)
        e.Graphics.MeasureString(rest, RTB.Font, area.Size, format, chars, lines)
        e.Graphics.DrawString(rest, RTB.Font, Brushes.Black, area, format)
        ' Example: with 5000 characters and 3000 fitting on page one, printed becomes 3000 and
        ' another page is requested; page two takes the remaining 2000, printed reaches 5000 and
        ' then goes back to 0. Empty text gives one blank page.
        printed = printed + chars
        e.HasMorePages = printed < RTB.Text.Length
        ' Resetting here makes the next print job start again at the beginning of the text.
        If Not e.HasMorePages Then printed = 0
    End Sub

    Private Sub MnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnPageSetup.Click
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub MnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnExit.Click
        Close()
    End Sub

    Private Sub MnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnCut.Click
        RTB.Cut()
    End Sub

    Private Sub MnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnCopy.Click
        RTB.Copy()
    End Sub

    Private Sub MnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnPaste.Click
        RTB.Paste()
    End Sub

    Private Sub MnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnUndo.Click
        RTB.Undo()
    End Sub

    Private Sub MnRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnRedo.Click
        RTB.Redo()
    End Sub

    Private Sub MnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnDelete.Click
        RTB.Text = ""
    End Sub
    ''' <summary>
    ''' Shared state of the last Find: findText and searchedText are the strings it captured, and
    ''' piece is the slice being compared.
    ''' </summary>
    Public Shared findText, searchedText, piece As String
    Public Shared findLength, textLength As Integer
    ''' <summary>
    ''' Number of positions where a match can start; Find Next stops scanning once i reaches it.
    ''' </summary>
    Private len As Integer

    Private Sub MnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnFind.Click
        searchedText = RTB.Text
        ' InputBox returns "" when cancelled.
        findText = InputBox("Find what ", "", "")
        findLength = findText.Length
        textLength = searchedText.Length
        len = textLength - findLength + 1
        ' i here is the shared field, not a local, so it is left at the match index for Find Next,
        ' or at len when nothing matches. Example: text "abcab", search "ab" gives findLength=2,
        ' textLength=5, len=4; the scan tries indices 0 to 3 and leaves i=0.
        For i = 0 To len - 1
            piece = searchedText.Substring(i, findLength)
            If piece = findText Then
                RTB.SelectionStart = i
                RTB.SelectionLength = findLength
                Exit Sub
            End If
        Next
    End Sub

    Private Sub MnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnReplace.Click
        ' Replaces every occurrence; an empty search text leaves the text as it is.
        Dim what As String = InputBox("Find what ", "", "")
        Dim by As String = InputBox("Replace with ", "", "")
        ' VB's Replace uses binary comparison by default, so matching is case-sensitive.
        RTB.Text = Replace(RTB.Text, what, by)
    End Sub

    Private Sub MnGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnGoTo.Click
        Dim line As Integer
        ' Input that is not a number, such as an empty string after Cancel, fails TryParse and
        ' gets the same message as an out-of-range number.
        If Integer.TryParse(InputBox("Line number ", "", ""), line) AndAlso line >= 1 AndAlso line <= RTB.Lines.Count Then
            RTB.SelectionStart = RTB.GetFirstCharIndexFromLine(line - 1)
            RTB.SelectionLength = 0
            RTB.ScrollToCaret()
        Else
            MessageBox.Show("line not found.")
        End If
    End Sub
    ''' <summary>
    ''' Match index shared by Find and Find Next.
    ''' </summary>
    Public Shared i As Integer
    Private Sub MnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnSelectAll.Click
        RTB.SelectAll()
    End Sub

    Private Sub MnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnDeselectAll.Click
        RTB.DeselectAll()
    End Sub

    Private Sub MnTimeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnTimeDate.Click
        ' Now is converted to a string in the current culture's format and replaces the selection,
        ' or is inserted at the caret.
        RTB.SelectedText = Now
    End Sub

    Private Sub MnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnFont.Click
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the selection, or text typed at the caret when nothing is selected, takes the
            ' font; the rest keeps its formatting.
            RTB.SelectionFont = FontDialog1.Font
        End If
    End Sub

    Private Sub MnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnColor.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RTB.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub MnSpeaking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnSpeaking.Click
        ' The voice is a late-bound COM object created from its ProgID, so speak is resolved at
        ' run time.
        Dim voice As Object = CreateObject("sapi.spvoice")
        With voice
            ' With default flags the voice speaks synchronously, so the form waits until the whole
            ' text has been read.
            .speak(RTB.Text)
        End With
    End Sub

    Private Sub RTB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB.TextChanged
        ' Count on a string counts characters, line breaks included, and both labels are refreshed
        ' on every edit.
        Tcount.Text = "Word Count : " & RTB.Text.Count
        TCountLines.Text = "Lines Count : " & RTB.Lines.Count
    End Sub

    Private Sub TBackcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBackcolor.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RTB.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub MnStatusBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnStatusBar.Click
        ' Visibility follows the menu item's Checked state as it stands when the click handler
        ' runs.
        If MnStatusBar.Checked = True Then
            StatusStrip1.Visible = True
        Else
            StatusStrip1.Visible = False
        End If
    End Sub

    Private Sub MnViewHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnViewHelp.Click
        MsgBox("File: New, Open, Save, Save As, Page Setup, Print, Exit" & ControlChars.NewLine & _
               "Edit: Undo, Redo, Cut, Copy, Paste, Delete, Find, Find Next, Replace, Go to, Select All, Deselect All, Time/Date" & ControlChars.NewLine & _
               "Format: Word Wrap, Font, Color, Back Color, Speaking (reads the text aloud)" & ControlChars.NewLine & _
               "View: Status Bar (character and line counts)" & ControlChars.NewLine & _
               "Help: View Help, About Notepad", MsgBoxStyle.Information, "Help")
    End Sub

    Private Sub MnAboutNotepad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnAboutNotepad.Click
        MsgBox("Vb.Net Notepad 1.0" & ControlChars.NewLine & ControlChars.NewLine & "Developed by torletia", MsgBoxStyle.Information, "About")
    End Sub

    ''' <summary>
    ''' Mirrors the box's wrapping state and starts as True, so the first click turns wrapping off.
    ''' </summary>
    Dim wrap As Boolean = True
    Private Sub MnWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnWordWrap.Click
        If wrap Then
            MnWordWrap.Checked = False
            RTB.WordWrap = False
            wrap = False
        Else
            MnWordWrap.Checked = True
            RTB.WordWrap = True
            wrap = True
        End If
    End Sub

    Private Sub MnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnFindNext.Click
        ' Example: text "abcab", search "ab", after Find left i=0 and len=4. Find Next moves to
        ' i=1, scans 1 to 3 and selects at index 3. The next call sets i=4, which is not below
        ' len, so it reports "string not found."
        RTB.SelectionStart = i
        i = i + 1
        ' Before any Find, len is 0, so this test sends Find Next straight to the message.
        If i >= len Then
            MessageBox.Show("string not found.")
        Else
            While i < len
                ' The scan uses the snapshot from Find, so edits made since then are not searched.
                piece = searchedText.Substring(i, findLength)
                If piece = findText Then
                    RTB.SelectionStart = i
                    RTB.SelectionLength = findLength
                    Exit Sub
                End If
                i = i + 1
            End While
        End If
    End Sub

    Private Sub TNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TNew.Click
        ' Toolbar buttons forward to the menu handlers so that both run the same code.
        MnNew_Click(sender, e)
    End Sub

    Private Sub TOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOpen.Click
        MnOpen_Click(sender, e)
    End Sub

    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        MnSave_Click(sender, e)
    End Sub

    Private Sub TPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrint.Click
        MnPrint_Click(sender, e)
    End Sub

    Private Sub TCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCut.Click
        MnCut_Click(sender, e)
    End Sub

    Private Sub TCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCopy.Click
        MnCopy_Click(sender, e)
    End Sub

    Private Sub TPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPaste.Click
        MnPaste_Click(sender, e)
    End Sub

    Private Sub TSpeaking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSpeaking.Click
        MnSpeaking_Click(sender, e)
    End Sub

End Class
