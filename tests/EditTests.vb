''' <summary>
''' Checks the Edit menu of Form1 end to end: each test builds a shown form with Shown, acts on the
''' RichTextBox RTB through menu or toolbar clicks, and asserts on the text or selection that
''' results. Clicks that open an input box or message box go through ClickAnswering and
''' MessageAfter, whose timer answers the modal dialog on the same STA thread while the click waits.
''' Each test closes its own form.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class EditTests
    <Test>
    Sub UndoAndRedoTypedText()
        Dim f = Shown()
        f.RTB.SelectedText = "abc"
        f.MnUndo.PerformClick()
        Assert.AreEqual("", f.RTB.Text)
        f.MnRedo.PerformClick()
        Assert.AreEqual("abc", f.RTB.Text)
        f.Close()
    End Sub

    <Test>
    Sub CutCopyPasteThroughTheClipboard()
        Dim f = Shown()
        f.RTB.Text = "word"
        f.RTB.Select(0, 2)
        f.MnCut.PerformClick()
        Assert.AreEqual("rd", f.RTB.Text)
        f.MnPaste.PerformClick()
        f.RTB.Select(0, 2)
        ' Trace: cutting "wo" leaves "rd", pasting at the caret gives "word" again, and then the
        ' toolbar copies "wo" and pastes it at the end, giving "wordwo".
        f.TCopy.PerformClick()
        f.RTB.Select(4, 0)
        f.TPaste.PerformClick()
        ' Mono's RichTextBox ends the text with a line break once something is pasted.
        Assert.AreEqual("wordwo", f.RTB.Text.TrimEnd())
        f.Close()
    End Sub

    <Test>
    Sub DeleteClearsTheWholeText()
        Dim f = Shown()
        f.RTB.Text = "all of it"
        f.RTB.Select(0, 3)
        ' Only three characters are selected, yet Delete is expected to empty the whole text.
        f.MnDelete.PerformClick()
        Assert.AreEqual("", f.RTB.Text)
        f.Close()
    End Sub

    <Test>
    Sub FindThenFindNextUntilNotFound()
        Dim f = Shown()
        f.RTB.Text = "ab ab"
        ClickAnswering(f.MnFind, Fill("ab"))
        ' NUnit compares the arrays element by element, so start and length are checked together:
        ' the first "ab" is at 0 with length 2.
        Assert.AreEqual({0, 2}, {f.RTB.SelectionStart, f.RTB.SelectionLength})
        f.MnFindNext.PerformClick()
        Assert.AreEqual({3, 2}, {f.RTB.SelectionStart, f.RTB.SelectionLength})
        ' The only other "ab" is at 3, so a further search must report in a message box that
        ' nothing was found.
        StringAssert.Contains("string not found.", MessageAfter(f.MnFindNext))
        f.Close()
    End Sub

    <Test>
    Sub ReplaceChangesEveryOccurrenceButNotForAnEmptySearch()
        Dim f = Shown()
        f.RTB.Text = "a cat and a cat"
        ClickAnswering(f.MnReplace, Fill("cat"), Fill("dog"))
        Assert.AreEqual("a dog and a dog", f.RTB.Text)
        ' An empty search string must leave the text unchanged rather than inserting "x" anywhere.
        ClickAnswering(f.MnReplace, Fill(""), Fill("x"))
        Assert.AreEqual("a dog and a dog", f.RTB.Text)
        f.Close()
    End Sub

    <Test>
    Sub GoToMovesTheCaretOrSaysLineNotFound()
        Dim f = Shown()
        f.RTB.Text = "one" & vbLf & "two" & vbLf & "three"
        ClickAnswering(f.MnGoTo, Fill("3"))
        Assert.AreEqual({8, 0}, {f.RTB.SelectionStart, f.RTB.SelectionLength})
        ' There is no fourth line, so answering "4" must lead to the not-found message.
        StringAssert.Contains("line not found.", MessageAfter(f.MnGoTo, Fill("4")))
        f.Close()
    End Sub

    <Test>
    Sub SelectAllAndDeselectAll()
        Dim f = Shown()
        f.RTB.Text = "some text"
        f.MnSelectAll.PerformClick()
        Assert.AreEqual(9, f.RTB.SelectionLength)
        f.MnDeselectAll.PerformClick()
        Assert.AreEqual(0, f.RTB.SelectionLength)
        f.Close()
    End Sub

    <Test>
    Sub TimeDateReplacesTheSelection()
        Dim f = Shown()
        f.RTB.Text = "when"
        f.MnSelectAll.PerformClick()
        f.MnTimeDate.PerformClick()
        ' All of "when" is replaced, so the whole text must parse as a date within a minute of
        ' now.
        Assert.That(CDate(f.RTB.Text), Iz.EqualTo(Now).Within(1).Minutes)
        f.Close()
    End Sub
End Class
