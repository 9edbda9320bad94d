' Tests of what the program does on the web, through the web stand-in.
Public Class WebTests

    <Fact>
    Public Sub StartLoadsTheWebDatabase()
        Using web As New WebStandIn(), main = StartProgram()
            ' The expected count is the number of lines in the urldb file that the WebStandIn
            ' serves, so editing that file changes this text.
            Assert.Equal("Loaded database from rankhelper.example. " & WebDatabase.Length & " urls loaded. Ready to go!", main.lblstatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GoSendsTheCleanedDomainToEveryUrlAndCountsEachOnce()
        Using web As New WebStandIn(), main = StartProgram(), boxes As New MessageBoxes(DialogResult.OK)
            main.domainbox.Text = "http://www.mysite.example/"
            main.gobutton.PerformClick()
            Assert.Equal("mysite.example", main.domainbox.Text)
            ' The button only reads Go! again once the run has ended, so waiting on its text is
            ' how this test detects that the run has finished.
            WaitFor(Function() main.gobutton.Text = "Go!")
            Assert.Equal("Done submitting 3 urls!", main.lblstatus.Text)
            Assert.StartsWith("Done!: Done sending mysite.example to 3 urls (2 urls succeeded and 1 urls failed).", Assert.Single(boxes.Seen))
            ' The stats request must carry the cleaned domain, the url count and statsdb=web,
            ' because the database was loaded from the web.
            Assert.Contains(web.Log, Function(line) line.StartsWith("GET http://www.rankhelper.example/api/api.php?") AndAlso line.Contains("&statsdomain=mysite.example&statsurls=3&statsdb=web&"))
            For Each url In WebDatabase
                ' Each database line holds a {url} placeholder; putting the domain in its place
                ' gives the exact url that the WebStandIn must have logged.
                Assert.True(web.Saw("GET " & url.Replace("{url}", "mysite.example")), url)
            Next
            ' The domain box must be editable again once the run has finished.
            Assert.False(main.domainbox.ReadOnly)
        End Using
    End Sub

    ''' <summary>
    ''' Each row pairs an input with the title of the single warning box it must raise.
    ''' </summary>
    <Theory>
    <InlineData("", "Please input the domain name.")>
    <InlineData("domain.com", "Domain.com is not a valid domain.")>
    <InlineData("nosuchsite.example", "nosuchsite.example is not a valid domain.")>
    Public Sub GoStopsAtItsWarning(ByVal domain As String, ByVal title As String)
        Using web As New WebStandIn(), main = StartProgram(), boxes As New MessageBoxes(DialogResult.OK)
            main.domainbox.Text = domain
            main.gobutton.PerformClick()
            Assert.StartsWith(title & ": ", Assert.Single(boxes.Seen))
            Assert.Equal("Go!", main.gobutton.Text)
            Assert.False(main.domainbox.ReadOnly)
            ' Stopping at a warning must send no stats request at all.
            Assert.DoesNotContain(web.Log, Function(line) line.Contains("api.php"))
        End Using
    End Sub

    <Fact>
    Public Sub StopAbortsARunAndGoRestarts()
        Using web As New WebStandIn(), main = StartProgram(), boxes As New MessageBoxes(DialogResult.OK)
            main.rbextensive.Checked = True
            main.domainbox.Text = "mysite.example"
            main.gobutton.PerformClick()
            ' The first click must switch the button to Stop! at once, so that the second click
            ' acts as a stop.
            Assert.Equal("Stop!", main.gobutton.Text)
            main.gobutton.PerformClick()
            WaitFor(Function() main.gobutton.Text = "Go!")
            Assert.Equal("Aborted! Press go to restart", main.lblstatus.Text)
            Assert.True(main.gobutton.Enabled)
            ' An aborted run raises no Done box, which is why Seen still starts empty for the runs
            ' below.
            Assert.Empty(boxes.Seen)

            main.rbnormal.Checked = True
            For run = 1 To 2
                main.gobutton.PerformClick()
                WaitFor(Function() main.gobutton.Text = "Go!")
                ' The abort added no box, so Seen(run - 1) picks the Done box of each run, which
                ' shows that a finished run leaves the form ready for the next one.
                Assert.StartsWith("Done!: Done sending mysite.example to 3 urls (2 urls succeeded and 1 urls failed).", boxes.Seen(run - 1))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExtensiveModeRequestsEveryUrl()
        Using web As New WebStandIn(), main = StartProgram(), boxes As New MessageBoxes(DialogResult.OK)
            main.rbextensive.Checked = True
            main.domainbox.Text = "mysite.example"
            main.gobutton.PerformClick()
            WaitFor(Function() main.gobutton.Text = "Go!")
            ' Extensive mode must report the same counts as normal mode.
            Assert.StartsWith("Done!: Done sending mysite.example to 3 urls (2 urls succeeded and 1 urls failed).", Assert.Single(boxes.Seen))
            For Each url In WebDatabase
                Assert.True(web.Saw("GET " & url.Replace("{url}", "mysite.example")), url)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub UpdateDatabaseReportsTheCount()
        Using web As New WebStandIn(), main = StartProgram(), boxes As New MessageBoxes(DialogResult.OK)
            main.UpdateDatabaseToolStripMenuItem.PerformClick()
            ' The title and the text both read the same, and 3 is the number of lines in the
            ' WebStandIn's database file.
            Assert.Equal("Database up to date: Database up to date. Loaded 3 urls.", Assert.Single(boxes.Seen))
        End Using
    End Sub
End Class
