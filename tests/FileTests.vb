Imports System.IO
''' <summary>
''' Checks the File menu (New, Open, Save, Save As and Exit) by answering the prompts and file
''' dialogs that Form1 raises and reading the files back from disk. Each test takes fresh paths from
''' TempFile, so tests share no files.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FileTests
    <Test>
    Sub NewYesSavesToTheChosenFileAndClears()
        Dim f = Shown(), p = TempFile()
        f.RTB.Text = "draft"
        ' Answering Yes and then Cancel in the save dialog must abandon New and keep the draft.
        ClickAnswering(f.MnNew, Press("Yes"), Press("Cancel"))
        Assert.AreEqual("draft", f.RTB.Text)
        ClickAnswering(f.MnNew, Press("Yes"), Fill(p))
        Assert.AreEqual("draft", File.ReadAllText(p))
        Assert.AreEqual("", f.RTB.Text)
        f.Close()
    End Sub

    <Test>
    Sub NewNoClearsAndCancelKeeps()
        Dim f = Shown(), p = TempFile()
        f.RTB.Text = "draft"
        ClickAnswering(f.MnSave, Fill(p))
        File.Delete(p)
        ClickAnswering(f.MnNew, Press("Cancel"))
        Assert.AreEqual("draft", f.RTB.Text)
        ClickAnswering(f.MnNew, Press("No"))
        Assert.AreEqual("", f.RTB.Text)
        f.Close()
    End Sub

    <Test>
    Sub OpenShowsTheChosenFile()
        Dim f = Shown(), p = TempFile()
        File.WriteAllText(p, "from disk")
        ClickAnswering(f.MnOpen, Fill(p))
        Assert.AreEqual("from disk", f.RTB.Text)
        f.Close()
    End Sub

    <Test>
    Sub SaveAsksOnceThenWritesToTheSameFile()
        Dim f = Shown(), p = TempFile(), asked = False
        f.RTB.Text = "one"
        ClickAnswering(f.MnSave, Fill(p))
        Assert.AreEqual("one", File.ReadAllText(p))
        f.RTB.Text = "two"
        ' The answer only records that a dialog opened; since the first save set the path, no
        ' dialog must open and the file must be overwritten.
        ClickAnswering(f.TSave, Sub(d) asked = True)
        Assert.IsFalse(asked)
        Assert.AreEqual("two", File.ReadAllText(p))
        f.Close()
    End Sub

    <Test>
    Sub SaveAsWritesToTheNewPath()
        Dim f = Shown(), p = TempFile(), q = TempFile()
        f.RTB.Text = "first"
        ClickAnswering(f.MnSaveAs, Fill(p))
        f.RTB.Text = "second"
        ' Save As asks again even when a path is already set, and leaves the earlier file as it
        ' was.
        ClickAnswering(f.MnSaveAs, Fill(q))
        Assert.AreEqual("first", File.ReadAllText(p))
        Assert.AreEqual("second", File.ReadAllText(q))
        f.Close()
    End Sub

    <Test>
    Sub ExitClosesTheWindow()
        Dim f = Shown()
        f.MnExit.PerformClick()
        ' Exit closes the form itself, so no Close follows; a shown form that is closed is
        ' disposed.
        Assert.IsTrue(f.IsDisposed)
    End Sub
End Class
