Imports System.Drawing
''' <summary>
''' Checks Format, View and Help items against the state of the form's controls, and checks speech
''' through the SAPI voice class, which writes espeak-ng output to the file named by SPVOICE_WAV.
''' Font and color dialogs are given their value before the click and answered with OK, so the form
''' receives the value that was set.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FormatViewHelpTests
    <Test>
    Sub WordWrapTogglesWithItsCheckMark()
        Dim f = Shown()
        f.MnWordWrap.PerformClick()
        ' Word wrap starts on, so the first click turns off both the box's wrapping and the item's
        ' check mark.
        Assert.AreEqual({False, False}, {f.RTB.WordWrap, f.MnWordWrap.Checked})
        f.MnWordWrap.PerformClick()
        Assert.AreEqual({True, True}, {f.RTB.WordWrap, f.MnWordWrap.Checked})
        f.Close()
    End Sub

    <Test>
    Sub FontAndColorChangeTheSelectionBackColorTheBox()
        Dim f = Shown()
        f.RTB.Text = "styled"
        f.MnSelectAll.PerformClick()
        f.FontDialog1.Font = New Font(FontFamily.GenericSerif, 20)
        ClickAnswering(f.MnFont, Press("OK"))
        Assert.AreEqual(20, f.RTB.SelectionFont.Size)
        f.ColorDialog1.Color = Color.Red
        ClickAnswering(f.MnColor, Press("OK"))
        Assert.AreEqual(Color.Red.ToArgb(), f.RTB.SelectionColor.ToArgb())
        f.ColorDialog1.Color = Color.Yellow
        ' The same color dialog serves the toolbar back color button, which is expected to color
        ' the whole box rather than the selection.
        ClickAnswering(f.TBackcolor, Press("OK"))
        Assert.AreEqual(Color.Yellow.ToArgb(), f.RTB.BackColor.ToArgb())
        f.Close()
    End Sub

    ''' <summary>Speaks text from item with SPVOICE_WAV set and returns what was written, if anything.</summary>
    Function Spoken(f As Form1, item As ToolStripItem, text As String) As Byte()
        ' A fresh temp name with ".wav" appended gives each call its own output file.
        Dim wav = TempFile() & ".wav"
        Environment.SetEnvironmentVariable("SPVOICE_WAV", wav)
        f.RTB.Text = text
        item.PerformClick()
        ' Clearing the variable afterwards means later speech in the process is played instead of
        ' written.
        Environment.SetEnvironmentVariable("SPVOICE_WAV", Nothing)
        ' When nothing was written, as for empty text, an empty array comes back.
        Return If(IO.File.Exists(wav), IO.File.ReadAllBytes(wav), {})
    End Function

    <Test>
    Sub SpeakingWritesSpeechThatGrowsWithTheText()
        Dim f = Shown()
        Dim two = Spoken(f, f.MnSpeaking, "Hello there. This is a notepad.")
        Dim more = Spoken(f, f.TSpeaking, "Hello there. This is a notepad. It reads the whole text aloud.")
        ' A WAV file starts with "RIFF"; past the 44-byte header of a plain PCM file come the
        ' samples, and at least one must be nonzero.
        Assert.AreEqual("RIFF", System.Text.Encoding.ASCII.GetString(two, 0, 4))
        Assert.IsTrue(two.Skip(44).Any(Function(b) b <> 0), "speech, not silence")
        Assert.Greater(more.Length, two.Length)
        ' Empty text must leave no file at all.
        Assert.IsEmpty(Spoken(f, f.MnSpeaking, ""))
        f.Close()
    End Sub

    <Test>
    Sub StatusBarCountsCharactersAndLines()
        Dim f = Shown()
        f.RTB.SelectedText = "ab" & vbLf & "c"
        ' "ab", a line feed and "c" make 4 characters, the line feed included, spread over two
        ' lines.
        Assert.AreEqual("Word Count : 4", f.Tcount.Text)
        Assert.AreEqual("Lines Count : 2", f.TCountLines.Text)
        f.Close()
    End Sub

    <Test>
    Sub StatusBarHidesThenShowsWithItsCheckMark()
        Dim f = Shown()
        f.MnStatusBar.PerformClick()
        Assert.AreEqual({False, False}, {f.StatusStrip1.Visible, f.MnStatusBar.Checked})
        f.MnStatusBar.PerformClick()
        Assert.AreEqual({True, True}, {f.StatusStrip1.Visible, f.MnStatusBar.Checked})
        f.Close()
    End Sub

    <Test>
    Sub ViewHelpSaysWhatEachMenuOffers()
        Dim f = Shown()
        StringAssert.Contains("Format: Word Wrap", MessageAfter(f.MnViewHelp))
        f.Close()
    End Sub

    <Test>
    Sub AboutShowsTheProgramName()
        Dim f = Shown()
        StringAssert.Contains("Vb.Net Notepad 1.0", MessageAfter(f.MnAboutNotepad))
        f.Close()
    End Sub
End Class
