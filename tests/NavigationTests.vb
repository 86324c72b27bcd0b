''' <summary>
''' Tests Form1's navigation end to end. Each test goes through Run on the shared window thread and
''' opens the window with Open, which waits for the home page. It then drives buttons, menus and
''' keys, and checks with Loads and Stays what the local page server received, which loads completed
''' and what the address box shows. Press and Progress reach the address box's protected OnKeyDown
''' and Form1's private progress handler through reflection, so key and progress cases need no real
''' keyboard or transfer.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub StartLoadsTheHomePage()
        Run(Sub()
                Dim window As Form1 = Open()
                ' Open cleared Completed before the window showed, so Single also proves that
                ' opening completed exactly one load.
                Assert.Equal(HomeAddress, Completed.Single())
                Assert.Equal(HomeAddress, window.cboURL.Text)
                Assert.Contains(HomeAddress, Requests)
            End Sub)
    End Sub

    <Fact>
    Public Sub ButtonsAndMenusLoadTheirPages()
        Run(Sub()
                Dim window As Form1 = Open()
                ' The expected addresses are full URLs because requests go through the proxy
                ' setting, so the server sees each absolute address in its request line.
                Loads(window, AddressOf window.btnPreSchoolKindergarten.PerformClick, "http://www.learningplanet.com/stu/kids1.asp")
                Loads(window, AddressOf window.btnAlphabetsLetters.PerformClick, "http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=374")
                Loads(window, AddressOf window.ShapeAndColorsToolStripMenuItem.PerformClick, "http://members.learningplanet.com/directory/index.asp?sub=sh&lev=")
                Loads(window, AddressOf window.KidsMivoBexWebsiteToolStripMenuItem.PerformClick, "http://www.youthsite.example/")
            End Sub)
    End Sub

    <Fact>
    Public Sub GoAndEnterLoadTheTypedAddress()
        Run(Sub()
                Dim window As Form1 = Open()
                window.cboURL.Text = "go.example/typed"
                Loads(window, AddressOf window.cmdGo.PerformClick, "http://go.example/typed")
                window.cboURL.Text = "enter.example/typed"
                Loads(window, Sub() Press(window, Keys.Enter), "http://enter.example/typed")
                ' Another key loads nothing.
                window.cboURL.Text = "other.example/typed"
                ' A key other than Enter must start no navigation, so the browser's address stays
                ' the one that Enter loaded.
                Press(window, Keys.A)
                Assert.Equal("http://enter.example/typed", window.wWeb.Url.ToString)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackAndForwardWalkTheHistoryAndStopAtItsEnds()
        Run(Sub()
                Dim window As Form1 = Open()
                Dim grade As String = "http://www.learningplanet.com/stu/kids2.asp"
                Loads(window, AddressOf window.btn1st3rdgrade.PerformClick, grade)
                Loads(window, AddressOf window.cmdBack.PerformClick, HomeAddress)
                ' Back on the first entry must fetch nothing: the request count is unchanged after
                ' the pause, and the box keeps the home address.
                Stays(window, AddressOf window.cmdBack.PerformClick, HomeAddress)
                Loads(window, AddressOf window.cmdForward.PerformClick, grade)
                ' The same holds for Forward on the last entry, after Back and Forward have each
                ' moved once.
                Stays(window, AddressOf window.cmdForward.PerformClick, grade)
            End Sub)
    End Sub

    <Fact>
    Public Sub HomeLoadsTheHomePage()
        Run(Sub()
                Dim window As Form1 = Open()
                Loads(window, AddressOf window.btnWordPuzzles.PerformClick, "http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=390")
                Loads(window, AddressOf window.cmdHome.PerformClick, HomeAddress)
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshLoadsTheCurrentPageAgain()
        Run(Sub()
                Dim window As Form1 = Open()
                Dim money As String = "http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=356"
                Loads(window, AddressOf window.btnMoney.PerformClick, money)
                Dim fetched As Integer = Requests.Count
                Loads(window, AddressOf window.cmdRefresh.PerformClick, money)
                ' Loads alone cannot tell a refetch apart, since Requests.Last was already the
                ' money address. One more request than before proves that Refresh fetched the page
                ' again.
                Assert.Equal(fetched + 1, Requests.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub StopEndsTheLoadSoThatItNeverCompletes()
        Run(Sub()
                Dim window As Form1 = Open()
                window.cboURL.Text = "slow.example/"
                window.cmdGo.PerformClick()
                ' The server holds a slow address for one second before answering, so waiting for
                ' its request puts Stop inside the fetch.
                WaitFor(Function() Requests.Last() = "http://slow.example/")
                window.cmdStop.PerformClick()
                ' Two seconds outlasts the one-second delay, so a completion that escaped Stop
                ' would appear in Completed.
                Pause(2000)
                Assert.Equal(HomeAddress, Completed.Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub ProgressBarEndsFullAndFillsOnReportsOutOfRange()
        Run(Sub()
                Dim window As Form1 = Open()
                Assert.True(window.ProgressBar1.Maximum > 0)
                Assert.Equal(window.ProgressBar1.Maximum, window.ProgressBar1.Value)
                ' Each out-of-range report, -1 below zero and 150 above the maximum of 100,
                ' follows a report of 40 of 100 that moves the bar. After the out-of-range report
                ' the bar must be full at 100.
                For Each report As Long In {-1, 150}
                    Progress(window, 40, 100)
                    Assert.Equal(40, window.ProgressBar1.Value)
                    Progress(window, report, 100)
                    Assert.Equal(100, window.ProgressBar1.Value)
                Next
            End Sub)
    End Sub

    ' A key pressed in the address box.
    Private Sub Press(ByVal window As Form1, ByVal key As Keys)
        ' OnKeyDown is protected on Control, so it is called by reflection on the address box,
        ' raising its KeyDown handlers as a real key press would.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.cboURL, {New KeyEventArgs(key)})
    End Sub

    ' A progress report from the browser, as Form1's handler of wWeb.ProgressChanged takes it.
    Private Sub Progress(ByVal window As Form1, ByVal current As Long, ByVal maximum As Long)
        ' GetMethod matches the name case-sensitively. If Form1's handler is renamed, the lookup
        ' returns Nothing and Invoke throws.
        GetType(Form1).GetMethod("wweb_ProgressChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window, {window.wWeb, New WebBrowserProgressChangedEventArgs(current, maximum)})
    End Sub
End Class
