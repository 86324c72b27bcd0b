''' <summary>
''' Tests the program's start, Exit and About box, each run on the shared window thread. The start
''' test runs the assembly's entry point for real and closes the first Form1 it finds when the
''' application goes idle, which ends the program's message loop so that Invoke returns. The other
''' tests open the window through Open.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensTheMainWindowWithItsTitleAndIcon()
        Run(Sub()
                ' Without the engine no page loads, whose empty title would replace the window's.
                Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", Nothing)
                Dim opened As Form1 = Nothing
                Dim look As EventHandler = Sub(sender As Object, e As EventArgs)
                                               opened = Application.OpenForms.OfType(Of Form1).FirstOrDefault()
                                               If opened IsNot Nothing Then opened.Close()
                                           End Sub
                AddHandler Application.Idle, look
                Try
                    ' Invoke stays in the program's message loop until look finds and closes the
                    ' window on an idle.
                    GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                Finally
                    RemoveHandler Application.Idle, look
                    ' Restored in Finally so that later tests in the same process still get the
                    ' engine even if the start throws.
                    Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
                End Try
                Assert.Equal("Kids MivoBex Learning Planet Browser", opened.Text)
                Assert.Equal(New Drawing.Size(16, 16), opened.Icon.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Run(Sub()
                Dim window As Form1 = Open()
                window.ExitToolStripMenuItem.PerformClick()
                Assert.True(window.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensBesideTheWindowAndOkClosesIt()
        Run(Sub()
                Dim window As Form1 = Open()
                ' Twice: the box opens again after OK closed it.
                For time As Integer = 1 To 2
                    window.AboutKidsMivoBexWikiversityBrowserToolStripMenuItem.PerformClick()
                    Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1).Single()
                    Assert.True(about.Visible)
                    ' The box must not be modal: shown as a dialog, it would keep PerformClick
                    ' from returning, and the home page could not load while it is open.
                    Loads(window, AddressOf window.cmdHome.PerformClick, HomeAddress)
                    about.OKButton.PerformClick()
                    Assert.True(about.IsDisposed)
                Next
            End Sub)
    End Sub
End Class
