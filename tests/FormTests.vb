Imports System.IO

''' <summary>
''' Each test opens the main form in this process through StartProgram and disposes it at the end of
''' its Using block, so no form outlives its test.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub MainWindowOpensWithItsTitle()
        Using main = StartProgram()
            ' The expected title carries a fixed version number, so this assertion must change
            ' whenever the program's version does.
            Assert.Equal("SEOindexbooster 1.1.9", main.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Using main = StartProgram()
            main.AboutToolStripMenuItem1.PerformClick()
            Dim about = OpenForm(Of AboutBox)()
            Assert.Equal("SEOindexbooster 1.1.9", about.productlabel.Text)
            about.okbutton.PerformClick()
            ' WaitFor keeps pumping messages until the Close from OK has disposed the box, and
            ' fails after 30 seconds if it never does.
            WaitFor(Function() about.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub StartLoadsTheLocalDatabaseWhenTheWebOneIsUnreachable()
        ' Splitting on either line ending gives the expected count; with StringSplitOptions.None a
        ' trailing line break adds one empty entry, so "a" & vbLf & "b" & vbLf counts 3.
        Dim lines = Global.SEOindexBooster.My.Resources.urls.Split({vbCrLf, vbLf}, StringSplitOptions.None).Length
        Using main = StartProgram()
            ' No WebStandIn is started in this test, so the program is expected to fall back to
            ' its built-in url list.
            Assert.Equal("Loaded local database. " & lines & " urls loaded. Ready to go!", main.lblstatus.Text)
            Assert.True(main.gobutton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LicenseShowsTheLicenceText()
        Using main = StartProgram()
            main.LicenseAgreementToolStripMenuItem.PerformClick()
            Using licence = OpenForm(Of license)()
                Assert.Equal(Global.SEOindexBooster.My.Resources.licence, licence.licencebox.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ContactOpens()
        Using main = StartProgram()
            main.ContactToolStripMenuItem.PerformClick()
            ' OpenForm throws a TimeoutException if no visible contact form appears, so finding
            ' one is the whole check.
            OpenForm(Of contact)().Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub CheckForUpdatesAsksOnlyWhenAnUpdateIsOfferedAndYesInstallsIt()
        ' AutomaticUpdater offers an update only while this file sits beside the program, and uses
        ' its text as the list of changes.
        Dim offer = Path.Combine(ProgramFolder, "update.txt")
        Using main = StartProgram(), boxes As New MessageBoxes(DialogResult.Yes)
            main.CheckForUpdatesToolStripMenuItem.PerformClick()
            ' Pumping once lets a box appear before the check that the first click, with no offer
            ' present, raised none.
            Application.DoEvents()
            Assert.Empty(boxes.Seen)

            File.WriteAllText(offer, "Fresh url database")
            main.CheckForUpdatesToolStripMenuItem.PerformClick()
            ' InstallNow closes the main form, so the wait ends on whichever comes first, disposal
            ' or hiding.
            WaitFor(Function() main.IsDisposed OrElse Not main.Visible)
            Assert.StartsWith("New version of SEOindexbooster available!: ", Assert.Single(boxes.Seen))
            Assert.Contains("Fresh url database", boxes.Seen(0))
            ' InstallNow deletes the offer, so it cannot leak into later tests.
            Assert.False(File.Exists(offer))
        End Using
    End Sub
End Class
