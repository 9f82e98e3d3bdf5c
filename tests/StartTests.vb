''' <summary>
''' Runs the program's entry point as a user start would and checks the main window's title and its
''' top-level menus in order.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests
    <Test>
    Sub ProgramOpensMainWindowWithItsMenus()
        Dim title As String = Nothing, menus As String() = Nothing
        ' Forms that are already open are excluded, so the timer picks only the window the entry
        ' point creates.
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.OfType(Of Form1)().FirstOrDefault(Function(o) Not before.Contains(o))
                               If f Is Nothing Then Return
                               t.Stop()
                               title = f.Text
                               menus = f.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(m) m.Text).ToArray()
                               f.Close()
                           End Sub
        t.Start()
        ' The timer records the title and menus and then closes that window, so both values are
        ' set before the asserts read them.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.AreEqual("Vb.Net Notepad 1.0", title)
        Assert.AreEqual({"File", "Edit", "Format", "View", "Help"}, menus)
    End Sub
End Class
