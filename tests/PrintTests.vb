Imports System.IO
''' <summary>
''' Checks printing by letting it run through the system print queue into a PDF and reading that PDF
''' back with pdfinfo and pdftotext. PrintedPdf waits until a new PDF has appeared and the queue has
''' emptied. The tests then assert on page count, printed text and page shape.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PrintTests
    ''' <summary>
    ''' Reading all of the output before waiting keeps a full output pipe from stalling the child
    ''' process.
    ''' </summary>
    Shared Function Run(command As String, args As String) As String
        Dim start As New ProcessStartInfo(command, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(start)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Prints through File > Print... and returns the PDF that the PDF queue writes under $HOME/PDF.</summary>
    Shared Function PrintedPdf(f As Form1) As String
        Dim folder = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        ' Files that are already there are noted, so only a PDF written by this print counts.
        Dim before = Directory.GetFiles(folder, "*.pdf")
        ClickAnswering(f.MnPrint, Press("OK"))
        ' Polls every half second for up to 120 tries, about a minute; an empty lpstat -o listing
        ' means no job is still queued, so the PDF is finished.
        For tries = 1 To 120
            Threading.Thread.Sleep(500)
            Dim pdf = Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault()
            If pdf IsNot Nothing AndAlso Run("lpstat", "-o") = "" Then Return pdf
        Next
        Throw New TimeoutException("nothing was printed")
    End Function

    <Test>
    Sub PrintingALongTextGivesEveryPageOfIt()
        Dim f = Shown()
        Dim lines = Enumerable.Range(1, 200).Select(Function(n) "line " & n).ToArray()
        f.RTB.Text = String.Join(vbLf, lines)
        Dim pdf = """" & PrintedPdf(f) & """"
        ' 200 lines are expected to run past one page, so the page count pdfinfo reports must
        ' exceed 1.
        Assert.Greater(CInt(Text.RegularExpressions.Regex.Match(Run("pdfinfo", pdf), "Pages:\s+(\d+)").Groups(1).Value), 1)
        ' Splitting on line feeds and form feeds yields the printed lines, and every source line
        ' must be among them.
        Dim printed = Run("pdftotext", pdf & " -").Split({vbLf, vbFormFeed}, StringSplitOptions.RemoveEmptyEntries)
        Assert.That(lines, Iz.SubsetOf(printed))
        f.Close()
    End Sub

    <Test>
    Sub PageSetupLandscapeShapesTheNextPrint()
        Dim f = Shown()
        f.RTB.Text = "landscape"
        ClickAnswering(f.MnPageSetup, Sub(d)
                                          AllControls(d).OfType(Of RadioButton)().First(Function(r) r.Text = "L&andscape").PerformClick()
                                          Press("OK").Invoke(d)
                                      End Sub)
        Dim size = Text.RegularExpressions.Regex.Match(Run("pdfinfo", """" & PrintedPdf(f) & """"), "Page size:\s+([\d.]+) x ([\d.]+)")
        ' In landscape the width, which is the first number in pdfinfo's page size, must exceed
        ' the height.
        Assert.Greater(CDbl(size.Groups(1).Value), CDbl(size.Groups(2).Value))
        f.Close()
    End Sub
End Class
