''' <summary>
''' Main module for Kids Mivobex Learning Planet Browser.  Supports back, forward, stop, refresh, home, GO, and
''' refresh.   Does not currently support popups or many other standard browser functions.  
''' Checks for enter keydown to support enter instead of GO button in address bar
''' Also, supports navigations via menu that points to specific sites.   Allows you to set default website for
''' home button in the "Home" method of cmdhome.
''' </summary>


Public Class Form1

    ''' <summary>
    ''' Moves one step back in the control's history and copies its current Url into the address
    ''' box; wWeb_DocumentCompleted writes the box again once the page has loaded.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        wWeb.GoBack()
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Mirrors cmdBack_Click: one step forward in history, then the address box is refreshed from
    ''' wWeb.Url.
    ''' </summary>
    Private Sub cmdForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdForward.Click
        wWeb.GoForward()
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Cancels any pending navigation or download. The address box is left as it is, so it keeps
    ''' whatever address was last written there.
    ''' </summary>
    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        wWeb.Stop()

    End Sub

    ''' <summary>
    ''' The home page is the fixed string passed to Navigate below, so changing the default home
    ''' site means editing that literal.
    ''' </summary>
    Private Sub cmdHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHome.Click
        wWeb.Navigate("http://www.learningplanet.com/index.asp")
        cboURL.Text = wWeb.Url.ToString

    End Sub


    ''' <summary>
    ''' Navigates to whatever is in the address box, whether typed or picked from the list;
    ''' cboURL_KeyDown does the same on Enter. The box is not rewritten here, because
    ''' wWeb_DocumentCompleted updates it after the load.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        wWeb.Navigate(cboURL.Text)
    End Sub


    ''' <summary>
    ''' Reloads the page that is already shown, with no new history entry and no change to the
    ''' address box.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        wWeb.Refresh()

    End Sub

    ''' <summary>
    ''' Runs after a page finishes loading and brings the address box and the window caption in line
    ''' with the page the control really shows, whichever button, menu item or link in the page
    ''' started the navigation.
    ''' </summary>
    Private Sub wWeb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wWeb.DocumentCompleted
        'Addresses "text property not updating" which breaks refresh and back function
        cboURL.Text = wWeb.Url.ToString
        ' The form caption shows the page title; a page with no title leaves the caption empty.
        Me.Text = wWeb.DocumentTitle

    End Sub

    ''' <summary>
    ''' Keeps ProgressBar1 in step with the page load. The maximum is set first so the value below
    ''' is checked against the new range, since ProgressBar.Value throws when it falls outside
    ''' Minimum to Maximum.
    ''' </summary>
    Private Sub wweb_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles wWeb.ProgressChanged
        ProgressBar1.Maximum = Convert.ToInt32(e.MaximumProgress)
        Dim progress As Long = e.CurrentProgress
        ' Any out-of-range report is clamped to a full bar. With MaximumProgress 10000, a
        ' CurrentProgress of -1 or 12000 both become 10000, while 4000 stays 4000.
        If progress < 0 OrElse progress > e.MaximumProgress Then progress = e.MaximumProgress
        ProgressBar1.Value = Convert.ToInt32(progress)
    End Sub

    ''' <summary>
    ''' Closes this form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the program's own website from the menu, then mirrors the control's Url into the
    ''' address box.
    ''' </summary>
    Private Sub KidsMivoBexWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KidsMivoBexWebsiteToolStripMenuItem.Click
        ' Navigates to the program's website.  
        wWeb.Navigate("http://www.youthsite.example")
        cboURL.Text = wWeb.Url.ToString
    End Sub


    ''' <summary>
    ''' Each grade button navigates to one fixed grade-level page and then copies wWeb.Url into the
    ''' address box, the same two steps used by the other shortcut handlers in this class.
    ''' </summary>
    Private Sub btnPreSchoolKindergarten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreSchoolKindergarten.Click
        wWeb.Navigate("http://www.learningplanet.com/stu/kids1.asp")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    Private Sub btn1st3rdgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1st3rdgrade.Click
        wWeb.Navigate("http://www.learningplanet.com/stu/kids2.asp")
        cboURL.Text = wWeb.Url.ToString

    End Sub

    Private Sub btn4th6thgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4th6thgrade.Click
        wWeb.Navigate("http://www.learningplanet.com/stu/kids3.asp")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' The category buttons all go to the same directory page and differ only in the cat value of
    ''' the query string; lev and sub are sent empty.
    ''' </summary>
    Private Sub btnAlphabetsLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlphabetsLetters.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=374")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    Private Sub btnLogicPuzzlers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogicPuzzlers.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=385")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    Private Sub btnMathFacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMathFacts.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=330")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    Private Sub btnMathPractice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMathPractice.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=540")
        cboURL.Text = wWeb.Url.ToString

    End Sub

    Private Sub btnMoney_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoney.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=356")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    Private Sub btnNumbersCounting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumbersCounting.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=368")
        cboURL.Text = wWeb.Url.ToString

    End Sub

    ''' <summary>
    ''' Wired to btnClock through its Handles clause, so the control name and the handler name
    ''' differ.
    ''' </summary>
    Private Sub btnTimeClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClock.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=336")
        cboURL.Text = wWeb.Url.ToString

    End Sub

    Private Sub btnWordPuzzles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWordPuzzles.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/cat.asp?lev=&sub=&cat=390")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Shows AboutBox1 with Show rather than ShowDialog, so the browser window stays usable while
    ''' the about box is open.
    ''' </summary>
    Private Sub AboutKidsMivoBexWikiversityBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutKidsMivoBexWikiversityBrowserToolStripMenuItem.Click
        AboutBox1.Show()

    End Sub

    ''' <summary>
    ''' Only the Enter key triggers navigation; every other key falls through to the combo box's
    ''' normal editing.
    ''' </summary>
    Private Sub cboURL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboURL.KeyDown
        ' Allows enter key to navigate in addition to GO! button (enhanced functionality to standard browser)

        If e.KeyCode = Keys.Enter Then
            wWeb.Navigate(cboURL.Text)
        End If
    End Sub

    ''' <summary>
    ''' Navigates to a fixed page whose address carries a gclid query value, then mirrors wWeb.Url
    ''' into the address box. This sub has no Handles clause.
    ''' </summary>
    Private Sub GlossopediaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wWeb.Navigate("http://www.globio.org/glossopedia/default.aspx?gclid=CPOtmeKQrJUCFSXNIgodEFn7ag")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' The menu handlers from here down each open a subject index on the same directory page,
    ''' chosen by a two-letter sub code with lev left empty. The item each one serves is set by its
    ''' Handles clause, not by the handler's name; here it is YEncyclopediaToolStripMenuItem.
    ''' </summary>
    Private Sub onetwothreesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YEncyclopediaToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=nu&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to KidsConnectToolStripMenuItem and opens the subject index for the ab code.
    ''' </summary>
    Private Sub ABCsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KidsConnectToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=ab&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to EncyclopediacomToolStripMenuItem and opens the subject index for the ar code.
    ''' </summary>
    Private Sub ArcadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncyclopediacomToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=ar&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to ReferenceDeskToolStripMenuItem; sub code ge.
    ''' </summary>
    Private Sub GeographyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceDeskToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=ge&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to HeartCenterToolStripMenuItem; sub code hi.
    ''' </summary>
    Private Sub HistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeartCenterToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=hi&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to EncartaToolStripMenuItem; sub code la.
    ''' </summary>
    Private Sub LanguageArtsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncartaToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=la&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to BritanicaToolStripMenuItem; sub code ma.
    ''' </summary>
    Private Sub MathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BritanicaToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=ma&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to WebBibleToolStripMenuItem; sub code ph.
    ''' </summary>
    Private Sub PhonicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebBibleToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=ph&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to CondensedBiblicalCyclopediaToolStripMenuItem; sub code re.
    ''' </summary>
    Private Sub ReadingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CondensedBiblicalCyclopediaToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=re&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Wired to MickeyMouseClubhouseToolStripMenuItem; sub code sc.
    ''' </summary>
    Private Sub ScienceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MickeyMouseClubhouseToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=sc&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Here the handler and menu item names match; sub code sh.
    ''' </summary>
    Private Sub ShapeAndColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShapeAndColorsToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=sh&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Handler and menu item names match; sub code sp.
    ''' </summary>
    Private Sub SpellingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellingToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=sp&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub

    ''' <summary>
    ''' Handler and menu item names match; sub code tm. Like the others, it copies wWeb.Url into the
    ''' address box right after Navigate.
    ''' </summary>
    Private Sub TimeMoneyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeMoneyToolStripMenuItem.Click
        wWeb.Navigate("http://members.learningplanet.com/directory/index.asp?sub=tm&lev=")
        cboURL.Text = wWeb.Url.ToString
    End Sub
End Class
