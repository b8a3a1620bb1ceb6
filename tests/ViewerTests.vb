Imports System.IO

Public Class ViewerTests
    ''' <summary>
    ''' The caption the main window is expected to show when no file is open. It is also the product
    ''' name the about box shows, and the text that follows " - " once a file's tab is selected.
    ''' </summary>
    Private Const Plain As String = "What-The PDF viewer"
    ''' <summary>
    ''' Created once and shared by every test, in a randomly named temporary subfolder, so test
    ''' files from different runs never collide.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>Writes a file of the given content to the test folder and returns its path.</summary>
    Private Shared Function WriteFile(ByVal name As String, ByVal content As String) As String
        Dim p As String = Path.Combine(Folder, name)
        File.WriteAllText(p, content)
        Return p
    End Function

    ''' <summary>
    ''' Clicks File > Open and answers what follows from a timer: the file dialog gets the path and
    ''' its Open button is clicked; any other window (the message box) is closed and its caption kept.
    ''' </summary>
    Private Shared Function Open(ByVal f As Form1, ByVal fileName As String) As List(Of String)
        Dim captions As New List(Of String)
        ' Ticks arrive while the menu click below is still waiting on its dialog's own message
        ' loop, so they can drive that dialog from inside the same thread.
        Using t As New Timer() With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Exit For limits each tick to the first window other than f. A
                                   ' file dialog followed by a message box therefore takes two
                                   ' ticks.
                                   For Each o As Form In Application.OpenForms
                                       If o Is f Then Continue For
                                       ' A window is taken as the file dialog only if it holds a
                                       ' control of exactly ComboBox type in editable DropDown
                                       ' style. Any other window is handled as a message box.
                                       Dim nameBox As ComboBox = o.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                       If nameBox Is Nothing Then
                                           captions.Add(o.Text)
                                           o.Close()
                                       Else
                                           nameBox.Text = fileName
                                           ' First throws if no button's text is exactly "Open",
                                           ' which fails the test.
                                           o.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                       End If
                                       Exit For
                                   Next
                               End Sub
            t.Start()
            ' The timer must already be running, because this click does not return until the
            ' dialog it opens is closed.
            f.OpenToolStripMenuItem.PerformClick()
        End Using
        ' Holds the captions in the order their windows were closed. An empty list means no
        ' message was shown.
        Return captions
    End Function

    ''' <summary>Opens in f a PDF of the given name, which must show no message.</summary>
    Private Shared Sub OpenPdf(ByVal f As Form1, ByVal name As String)
        ' The content starts with "%PDF-", so AxAcroPDF.LoadFile accepts it, and Assert.Empty
        ' fails on any message caption.
        Assert.Empty(Open(f, WriteFile(name, "%PDF-1.4")))
    End Sub

    ''' <summary>Shows a new Form1 and opens in it a PDF of each name.</summary>
    Private Shared Function Shown(ByVal ParamArray pdfNames As String()) As Form1
        Dim f As New Form1()
        f.Show()
        For Each name As String In pdfNames
            OpenPdf(f, name)
        Next
        Return f
    End Function

    ''' <summary>
    ''' Every check must hold once no file remains open: no tabs, a hidden tab control, both close
    ''' items disabled, and the plain caption.
    ''' </summary>
    Private Shared Sub AssertNoFilesOpen(ByVal f As Form1)
        Assert.Equal(0, f.TabControl1.TabCount)
        Assert.False(f.TabControl1.Visible)
        Assert.False(f.CurrentPDFToolStripMenuItem.Enabled)
        Assert.False(f.AllPDFToolStripMenuItem.Enabled)
        Assert.Equal(Plain, f.Text)
    End Sub

    <Fact>
    Public Sub StartShowsTheMainWindow()
        Dim title As String = Nothing
        Dim tabsVisible, closeCurrent, closeAll As Boolean
        Dim background As System.Drawing.Image = Nothing
        ' The handler runs on every idle pass, but the title guard records values only on the
        ' first pass that finds a Form1. It then closes that form, and the entry point below
        ' depends on that close to return.
        Dim check As EventHandler = Sub()
                                        Dim f As Form1 = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                                        If f Is Nothing OrElse title IsNot Nothing Then Return
                                        title = f.Text
                                        tabsVisible = f.TabControl1.Visible
                                        closeCurrent = f.CurrentPDFToolStripMenuItem.Enabled
                                        closeAll = f.AllPDFToolStripMenuItem.Enabled
                                        background = f.MenuStrip1.BackgroundImage
                                        f.Close()
                                    End Sub
        AddHandler Application.Idle, check
        Try
            ' Runs the program's entry point with no arguments, so the window is tested as it
            ' appears at a normal start.
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Finally
            RemoveHandler Application.Idle, check
        End Try
        Assert.Equal(Plain, title)
        Assert.False(tabsVisible)
        Assert.False(closeCurrent)
        Assert.False(closeAll)
        ' Only checks that some background image is set, not which image.
        Assert.NotNull(background)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndOpensAnewAfterOK()
        Using f As Form1 = Shown()
            f.AboutWhatThePdfViewerToolStripMenuItem.PerformClick()
            ' Single fails if no about box is open or if more than one is.
            Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.True(about.Visible)
            Assert.Equal(Plain, about.LabelProductName.Text)
            about.OKButton.PerformClick()
            ' A form shown modeless is disposed when it closes, so OK must close the window, not
            ' merely hide it.
            Assert.True(about.IsDisposed)
            f.AboutWhatThePdfViewerToolStripMenuItem.PerformClick()
            Dim again As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
            ' A second click must create a new instance, not reuse the disposed one.
            Assert.NotSame(about, again)
            Assert.True(again.Visible)
            again.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OpenAddsATabForEachFileAndKeepsTheTabOfABadOne()
        Using f As Form1 = Shown("first.pdf", "second.pdf")
            Assert.Equal(2, f.TabControl1.TabCount)
            ' The most recently opened file's tab is expected to be selected: index 1 of the two
            ' tabs.
            Assert.Equal(1, f.TabControl1.SelectedIndex)
            Assert.Equal("second.pdf", f.TabControl1.SelectedTab.Text)
            Assert.Equal("second.pdf - " + Plain, f.Text)
            Assert.True(f.TabControl1.Visible)
            Assert.True(f.CurrentPDFToolStripMenuItem.Enabled)
            Assert.True(f.AllPDFToolStripMenuItem.Enabled)
            Dim viewer As AxAcroPDFLib.AxAcroPDF = f.TabControl1.SelectedTab.Controls.OfType(Of AxAcroPDFLib.AxAcroPDF)().Single()
            Assert.Equal(DockStyle.Fill, viewer.Dock)

            ' The text file lacks the PDF header, so LoadFile throws. The only message expected
            ' carries this caption, yet a third tab is still added, titled with a .pdf extension.
            Assert.Equal({"Error reading file"}, Open(f, WriteFile("notes.txt", "plain text")))
            Assert.Equal(3, f.TabControl1.TabCount)
            Assert.Equal("notes.pdf", f.TabControl1.TabPages(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheTitleFollowsTheSelectedTab()
        Using f As Form1 = Shown("first.pdf", "second.pdf")
            ' Setting the index directly, with no menu click involved, must still update the
            ' caption.
            f.TabControl1.SelectedIndex = 0
            Assert.Equal("first.pdf - " + Plain, f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseCurrentRemovesTheSelectedTabUntilNoneIsLeft()
        Using f As Form1 = Shown("first.pdf", "second.pdf")
            ' Closing tab 0 must leave only the second file's tab and switch the caption to it.
            f.TabControl1.SelectedIndex = 0
            f.CurrentPDFToolStripMenuItem.PerformClick()
            Assert.Equal("second.pdf", f.TabControl1.TabPages.Cast(Of TabPage)().Single().Text)
            Assert.Equal("second.pdf - " + Plain, f.Text)
            f.CurrentPDFToolStripMenuItem.PerformClick()
            AssertNoFilesOpen(f)
        End Using
    End Sub

    <Fact>
    Public Sub CloseAllRemovesEveryTabAndOpenStartsAgainAtOne()
        Using f As Form1 = Shown("first.pdf", "second.pdf", "third.pdf")
            f.AllPDFToolStripMenuItem.PerformClick()
            AssertNoFilesOpen(f)
            ' After Close All, opening a file again yields a tab count of one, not four.
            OpenPdf(f, "first.pdf")
            Assert.Equal(1, f.TabControl1.TabCount)
            Assert.Equal("first.pdf - " + Plain, f.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Dim f As Form1 = Shown()
        ' Exit must close and dispose the window.
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
