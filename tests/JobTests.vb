''' <summary>
''' Each job through the program's own forms, in a fresh folder with a links.xml of two rows.
''' Go and Help need stubs/ on PATH; the forms need an X display.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own folder, links.xml and
    ''' main form.
    ''' </summary>
    Private ReadOnly main As Form1

    Public Sub New()
        ' Moving the current directory to a new random temp folder points the relative links.xml
        ' path at this test's private copy.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' The IDs 0 and 5 are not consecutive, so an added row must get 6 (highest plus one), not
        ' 3 (count plus one).
        File.WriteAllText("links.xml", "<dsXML xmlns=""http://tempuri.org/dsXML.xsd""><links><linkID>0</linkID><description>Select a site</description><link /></links>" &
                          "<links><linkID>5</linkID><description>Example</description><link>http://example.com/</link></links></dsXML>")
        main = New Form1
        main.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    Private ReadOnly Property Links As ComboBox
        Get
            Return main.Controls("cbLinks")
        End Get
    End Property

    Private Sub Click(ByVal form As Form, ByVal button As String)
        ' PerformClick raises the same Click event a user would, so the form's Handles methods
        ' run.
        CType(form.Controls(button), Button).PerformClick()
    End Sub

    Private Sub Choose(ByVal menu As String)
        ' First throws when no menu item has exactly this text.
        main.ContextMenu.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = menu).PerformClick()
    End Sub

    Private Sub AddWiki()
        Dim add As New frmAdd
        add.Show()
        add.Controls("txtDescription").Text = "Wiki"
        add.Controls("txtLink").Text = "http://wiki.org/"
        ' The add handler writes links.xml and closes the form itself.
        Click(add, "btnAdd")
    End Sub

    ''' <summary>Pumps messages, so that timers tick, until done holds or ten seconds pass.</summary>
    Private Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim stopAt As DateTime = DateTime.Now.AddSeconds(10)
        While Not done() AndAlso DateTime.Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' Checking again after the loop counts a condition met during the last sleep; on timeout
        ' it returns False, so the assertion fails instead of hanging.
        Return done()
    End Function

    Private Function Opened() As String
        ' Before anything has written opened.log this returns an empty string, so Contains checks
        ' keep failing until the log appears.
        Return If(File.Exists("opened.log"), File.ReadAllText("opened.log"), "")
    End Function

    <Fact>
    Public Sub ListShowsTheDescriptions()
        Assert.Equal({"Select a site", "Example"}, Links.Items.Cast(Of Object).Select(Function(item) Links.GetItemText(item)))
    End Sub

    <Fact>
    Public Sub GoOpensTheSelectedLink()
        Links.SelectedIndex = 1
        Click(main, "btnGo")
        ' The log line comes from a separate process, so the check polls rather than reading once.
        Assert.True(WaitFor(Function() Opened().Contains("IExplore.exe http://example.com/")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedLinkFromListAndFile()
        Links.SelectedIndex = 1
        Choose("Delete")
        Assert.Equal(1, Links.Items.Count)
        Assert.DoesNotContain("Example", File.ReadAllText("links.xml"))
    End Sub

    <Fact>
    Public Sub HelpOpensHelpTxt()
        Choose("Help")
        Assert.True(WaitFor(Function() Opened().Contains("notepad.exe help.txt")))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Choose("Exit")
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AddWritesTheNextLinkIDAndTheTimerListsIt()
        AddWiki()
        Assert.Contains("<linkID>6</linkID>", File.ReadAllText("links.xml"))
        ' Adding does not refresh the list directly; WaitFor pumps messages until the third item
        ' shows.
        Assert.True(WaitFor(Function() Links.Items.Count = 3))
        Assert.Equal("Wiki", Links.GetItemText(Links.Items(2)))
    End Sub

    <Fact>
    Public Sub WithoutLinksXmlTheListStartsEmptyAndAddWritesLinkID1()
        ' With no file, Max over the empty table makes the first added row get linkID 1.
        File.Delete("links.xml")
        Using fresh As New Form1
            fresh.Show()
            Assert.Equal(0, CType(fresh.Controls("cbLinks"), ComboBox).Items.Count)
        End Using
        AddWiki()
        Assert.Contains("<linkID>1</linkID>", File.ReadAllText("links.xml"))
    End Sub

    <Fact>
    Public Sub OptionsSetsTheOpacityAndShowsItAgain()
        Dim options As New frmOptions
        options.Show()
        CType(options.Controls("nudOpacity"), NumericUpDown).Value = 60
        Click(options, "btnOK")
        ' A spinner value of 60 gives an opacity of 0.6; the tolerance absorbs floating-point
        ' rounding.
        Assert.True(WaitFor(Function() Math.Abs(main.Opacity - 0.6) < 0.01))
        ' A new form shows 60 again only because varOpacity and varOpacitySet outlive the first
        ' form.
        options = New frmOptions
        options.Show()
        Assert.Equal(60D, CType(options.Controls("nudOpacity"), NumericUpDown).Value)
        options.Close()
    End Sub
End Class
