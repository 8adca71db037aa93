Imports Xunit

''' <summary>Waits for pages to load in a form's WebBrowser, handling the form's events meanwhile.</summary>
Public Module Browsing

    Public Sub WaitFor(condition As Func(Of Boolean))
        ' The deadline is fixed once, 20 seconds after the call, however often the loop runs; the
        ' condition is checked before each wait, so one that is already true returns at once.
        Dim until = DateTime.Now.AddSeconds(20)
        Do Until condition()
            If DateTime.Now > until Then Throw New TimeoutException("the page did not load")
            Ui.Pump(20)
        Loop
    End Sub

    ''' <summary>Runs action and waits until the browser completes the document at address.</summary>
    Public Sub Loading(browser As WebBrowser, address As String, action As Action)
        Dim completed = False
        Dim handler As WebBrowserDocumentCompletedEventHandler = Sub(sender, e) completed = completed OrElse e.Url.ToString() = address
        ' Subscribing before the action runs means that a document completed during the action is
        ' still caught.
        AddHandler browser.DocumentCompleted, handler
        action()
        WaitFor(Function() completed)
        RemoveHandler browser.DocumentCompleted, handler
    End Sub
End Module

''' <summary>
''' xUnit makes one PageServer for all the tests in this class and hands it to the constructor; page
''' addresses are its Root with a name such as "a" appended.
''' </summary>
Public Class MenuStripSampleTests
    Implements IClassFixture(Of PageServer)

    Private ReadOnly pages As PageServer

    Public Sub New(pages As PageServer)
        Me.pages = pages
    End Sub

    <Fact>
    Public Sub ShowsAPageAddsItToTheListAndPicksItAgain()
        Ui.Run(Sub()
                   Using form As New MenuStripSample.Form1
                       form.Show()
                       Loading(form.WebBrowser1, pages.Root & "a", Sub() Ui.Answering(Sub() form.ページの表示OToolStripMenuItem.PerformClick(), pages.Root & "a"))
                       Assert.Equal(pages.Root & "a", form.WebBrowser1.Url.ToString())
                       ' Only page a is added to the list; page b is shown but never added, so the
                       ' list holds one entry afterwards.
                       form.このページをリストに追加AToolStripMenuItem.PerformClick()
                       Loading(form.WebBrowser1, pages.Root & "b", Sub() Ui.Answering(Sub() form.ページの表示OToolStripMenuItem.PerformClick(), pages.Root & "b"))
                       Assert.Equal(pages.Root & "b", form.WebBrowser1.Url.ToString())
                       ' Picking the list's first entry navigates back to page a, so the wait is
                       ' for that address.
                       Loading(form.WebBrowser1, pages.Root & "a", Sub() form.ToolStripComboBox1.SelectedIndex = 0)
                       Assert.Equal({pages.Root & "a"}, form.ToolStripComboBox1.Items.Cast(Of String).ToArray())
                       Assert.Equal(pages.Root & "a", form.WebBrowser1.Url.ToString())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelShowsNothingAndNothingIsAddedBeforeAPage()
        Ui.Run(Sub()
                   Using form As New MenuStripSample.Form1
                       form.Show()
                       ' Answered with Nothing, the prompt is cancelled, as the test name puts it:
                       ' exactly one message is shown, the browser keeps no address, and the add
                       ' item then has no page to add.
                       Dim shown = Ui.Answering(Sub() form.ページの表示OToolStripMenuItem.PerformClick(), New Object() {Nothing})
                       Assert.Equal("表示するページのURLを入力してください。", shown.Single().Text)
                       Ui.Pump(500)
                       Assert.Null(form.WebBrowser1.Url)
                       form.このページをリストに追加AToolStripMenuItem.PerformClick()
                       Assert.Equal(0, form.ToolStripComboBox1.Items.Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TextThatIsNoAddressFailsToLoadAndTheNextAddressLoads()
        Ui.Run(Sub()
                   Using form As New MenuStripSample.Form1
                       form.Show()
                       Loading(form.WebBrowser1, "about:blank", Sub() Ui.Answering(Sub() form.ページの表示OToolStripMenuItem.PerformClick(), "not a url"))
                       Assert.Equal("", form.WebBrowser1.DocumentTitle)
                       ' A real address after the failure loads normally, with the title taken
                       ' from the served page.
                       Loading(form.WebBrowser1, pages.Root & "a", Sub() Ui.Answering(Sub() form.ページの表示OToolStripMenuItem.PerformClick(), pages.Root & "a"))
                       Assert.Equal("Page a", form.WebBrowser1.DocumentTitle)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Ui.Run(Sub()
                   Using form As New MenuStripSample.Form1
                       ' Posting the click through BeginInvoke lets it run from the message loop
                       ' that Application.Run starts; if the exit item did not end that loop,
                       ' Application.Run would not return and the test would hang.
                       AddHandler form.Shown, Sub() form.BeginInvoke(New MethodInvoker(Sub() form.終了XToolStripMenuItem.PerformClick()))
                       ' Returns once the click has ended the program's message loop.
                       Application.Run(form)
                   End Using
               End Sub)
    End Sub
End Class

Public Class SplitContainerSampleTests
    Implements IClassFixture(Of PageServer)

    ''' <summary>
    ''' The fixture is accepted but not kept: these tests use the form's own fixed web addresses,
    ''' not the fixture's pages.
    ''' </summary>
    Public Sub New(pages As PageServer)
    End Sub

    <Fact>
    Public Sub ChoosingAnAddressShowsIt()
        Ui.Run(Sub()
                   Using form As New SplitContainerSample.Form1
                       form.Show()
                       ' The list starts with three fixed addresses in this order, and the browser
                       ' has not loaded any page yet.
                       Assert.Equal({"http://gihyo.jp/book", "http://www.yahoo.co.jp/", "http://www.google.co.jp/"}, form.ListBox1.Items.Cast(Of String).ToArray())
                       Assert.Null(form.WebBrowser1.Url)
                       ' No network here: the engine stand-in completes the page with an empty title.
                       Loading(form.WebBrowser1, "http://www.google.co.jp/", Sub() form.ListBox1.SelectedIndex = 2)
                       Assert.Equal("http://www.google.co.jp/", form.WebBrowser1.Url.ToString())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLinkHidesAndShowsTheList()
        Ui.Run(Sub()
                   Using form As New SplitContainerSample.Form1
                       form.Show()
                       Dim click = Sub() Ui.Raise(form.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0)))
                       ' Each click toggles the list: the first collapses the left panel and
                       ' relabels the link to show it, the second restores both; the expected
                       ' label keeps its trailing space.
                       click()
                       Assert.True(form.SplitContainer1.Panel1Collapsed)
                       Assert.Equal(">> リストを表示する", form.LinkLabel1.Text)
                       click()
                       Assert.False(form.SplitContainer1.Panel1Collapsed)
                       Assert.Equal("<< リストを隠す ", form.LinkLabel1.Text)
                   End Using
               End Sub)
    End Sub
End Class

Public Class StatusStripSampleTests
    Implements IClassFixture(Of PageServer)

    Private ReadOnly pages As PageServer

    Public Sub New(pages As PageServer)
        Me.pages = pages
    End Sub

    Private Shared Function Status(form As StatusStripSample.Form1) As String
        ' Joins the title label and the address label, for example "Page a | " followed by the
        ' root and "a".
        Return form.ToolStripStatusLabel1.Text & " | " & form.ToolStripStatusLabel2.Text
    End Function

    Private Shared Function BackForward(form As StatusStripSample.Form1) As Boolean()
        ' The back and forward items' enabled states, in that order.
        Return {form.戻るBToolStripMenuItem.Enabled, form.進むNToolStripMenuItem.Enabled}
    End Function

    <Fact>
    Public Sub ShownPagesGoToTheStatusBarAndBackAndForwardFollowTheHistory()
        Ui.Run(Sub()
                   Using form As New StatusStripSample.Form1
                       form.Show()
                       Assert.Equal({False, False}, BackForward(form))
                       Loading(form.WebBrowser1, pages.Root & "a", Sub() Ui.Answering(Sub() form.ToolStripSplitButton1.PerformButtonClick(), pages.Root & "a"))
                       Assert.Equal("Page a | " & pages.Root & "a", Status(form))
                       Assert.Equal("<タイトル>Page a", form.ToolStripStatusLabel1.ToolTipText)
                       ' With one page in the history, neither back nor forward is possible yet.
                       Assert.Equal({False, False}, BackForward(form))
                       Loading(form.WebBrowser1, pages.Root & "b", Sub() Ui.Answering(Sub() form.ページの表示PToolStripMenuItem.PerformClick(), pages.Root & "b"))
                       Assert.Equal("Page b | " & pages.Root & "b", Status(form))
                       Assert.Equal({True, False}, BackForward(form))
                       ' Back returns to page a, the first entry in the history, so back turns off
                       ' and forward on; forward then restores the state seen after page b.
                       Loading(form.WebBrowser1, pages.Root & "a", Sub() form.戻るBToolStripMenuItem.PerformClick())
                       Assert.Equal("Page a | " & pages.Root & "a", Status(form))
                       Assert.Equal({False, True}, BackForward(form))
                       Loading(form.WebBrowser1, pages.Root & "b", Sub() form.進むNToolStripMenuItem.PerformClick())
                       Assert.Equal("Page b | " & pages.Root & "b", Status(form))
                       Assert.Equal({True, False}, BackForward(form))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub HomeShowsTheHomePageAndRefreshLoadsTheSamePageAgain()
        Environment.SetEnvironmentVariable("BROWSER_HOME_PAGE", pages.Root & "home")
        Try
            Ui.Run(Sub()
                       Using form As New StatusStripSample.Form1
                           form.Show()
                           Loading(form.WebBrowser1, pages.Root & "home", Sub() form.ホームの表示HToolStripMenuItem.PerformClick())
                           Assert.Equal("Page home | " & pages.Root & "home", Status(form))
                           ' Blanking the label makes the next assertion prove that the refresh
                           ' set the status again, rather than leaving the old text in place.
                           form.ToolStripStatusLabel1.Text = ""
                           Loading(form.WebBrowser1, pages.Root & "home", Sub() form.更新UToolStripMenuItem.PerformClick())
                           Assert.Equal("Page home | " & pages.Root & "home", Status(form))
                           ' Refresh reopens the current entry without adding to the history, so
                           ' the single entry from Home leaves both back and forward disabled.
                           Assert.Equal({False, False}, BackForward(form))
                       End Using
                   End Sub)
        Finally
            Environment.SetEnvironmentVariable("BROWSER_HOME_PAGE", Nothing)
        End Try
    End Sub
End Class
