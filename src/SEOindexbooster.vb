Imports System.Threading
Imports System.Net
Imports System.IO
Imports System.ComponentModel

''' <summary>
''' Windows form that fills a text box with a list of URL templates, puts the entered domain in
''' place of {url} in each line, and then requests every line in turn on a background thread while
''' the form shows progress, time left and success and failure counts.
''' </summary>
Public Class SEOindexbooster
    ''' <summary>
    ''' Set by geturls to the number of lines in urlbox. It is the progress bar maximum and the
    ''' count the worker compares currenturl against to know it has finished.
    ''' </summary>
    Public loadedurls As Integer
    Public useddomain As String
    Public databaseused As String
    ''' <summary>
    ''' Set when the form is closing or exiting. The worker checks it before and after each request
    ''' and returns without touching any control.
    ''' </summary>
    Public exitflag As Boolean
    ''' <summary>
    ''' True from the moment the worker is started until it resets the UI. While it is true,
    ''' gobutton acts as a stop button instead of starting a run.
    ''' </summary>
    Public runningflag As Boolean
    ''' <summary>
    ''' Set by gobutton while a run is active. The worker only acts on it after the current request,
    ''' then clears it along with runningflag.
    ''' </summary>
    Public abortflag As Boolean
    ''' <summary>
    ''' Sent as statspublic by submitstats: 1 for a normal start, 0 when the program is started with
    ''' the devmode argument.
    ''' </summary>
    Dim logpublic As Integer
    Dim currentversion As String = "1.1.9"
    Dim thread1 As Thread
    ''' <summary>
    ''' Also written into urlbox as its first content by geturls, and compared with the ad browser's
    ''' address by webadbrowser_DocumentCompleted to decide whether the ad panel is expanded.
    ''' </summary>
    Dim adurl As String = "http://www.rankhelper.example/ads.html"
    ''' <summary>
    ''' This initializer runs when the form is constructed, while loadedurls is still 0, so the
    ''' field holds -1 until gobutton_Click sets it from the loaded count.
    ''' </summary>
    Dim urlstodo As Integer = loadedurls - 1
    Dim currenturl As Integer = 0
    ''' <summary>
    ''' Starting at 1 keeps the time-left division in dowebrequests from dividing by zero on the
    ''' first URL.
    ''' </summary>
    Dim urlsdone As Integer = 1
    Dim urlsfailed As Integer = 0
    Dim urlssuccess As Integer = 0
    Public start_time As DateTime
    Public stop_time As DateTime
    Public elapsed_time As TimeSpan
    Public timeleft As Integer
    ''' <summary>
    ''' 1 means each URL is only fetched over HTTP; 0 means the page is also opened in
    ''' weburlbrowser, with a 2 second wait. It is kept in step with the radio buttons by
    ''' cbfastmode_changed.
    ''' </summary>
    Public fastmode As Integer
    Public devmode As Integer = 0

    ''' <summary>
    ''' The database is loaded before the arguments are read, so the status label already shows the
    ''' URL count. With no command line arguments the loop does not run and no forced update check
    ''' happens. Each argument other than "devmode" triggers one update check.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "SEOindexbooster " & currentversion
            geturls()
            runningflag = False
            abortflag = False
            logpublic = 1
            fastmode = 1

            Dim arg As String
            For Each arg In My.Application.CommandLineArgs
                If arg = "devmode" Then
                    devmode = 1
                    logpublic = 0
                    Me.Text = "SEOindexbooster " & currentversion & " DEV MODE"
                Else
                    AutomaticUpdater.ForceCheckForUpdate()
                End If
            Next
            ' The ad page loads asynchronously. webadbrowser_DocumentCompleted later decides
            ' whether the form needs resizing.
            webadbrowser.Navigate(adurl)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Start and stop button. While a run is active, a click only disables the button and raises
    ''' abortflag, and the worker restores the UI. Otherwise the domain is normalised, validated and
    ''' probed, the list is reloaded and filled in, stats are sent and the worker thread is started.
    ''' </summary>
    Private Sub gobutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gobutton.Click
        Try
            If runningflag = True Then
                    gobutton.Enabled = False
                    abortflag = True
                Else

                    'start

                    'strip the string of unwanted crap
                    Try
                        If domainbox.Text.StartsWith("http://") Then
                            domainbox.Text = domainbox.Text.Replace("http://", "")
                        End If
                    Catch
                    End Try
                    Try
                        If domainbox.Text.StartsWith("https://") Then
                            domainbox.Text = domainbox.Text.Replace("https://", "")
                        End If
                    Catch
                    End Try
                    Try
                        If domainbox.Text.StartsWith("www.") Then
                            domainbox.Text = domainbox.Text.Replace("www.", "")
                        End If
                    Catch
                    End Try
                    Try
                        ' Only one trailing slash is removed, so "example.com//" ends up as
                        ' "example.com/".
                        If domainbox.Text.EndsWith("/") Then
                            domainbox.Text = domainbox.Text.Remove(domainbox.TextLength - 1)
                        End If
                    Catch
                    End Try
                    Try
                        If domainbox.Text = "" Then
                            MsgBox("The domain name is empty. Please input the domain name you want to submit, like domain.com (without www).", vbExclamation, "Please input the domain name.")
                            Exit Sub
                        End If
                    Catch
                    End Try
                    Try
                        ' Rejects the placeholder text the prompts use as an example.
                        If domainbox.Text = "domain.com" Then
                            MsgBox("Domain.com is not a valid domain. Please input the domain name you want to submit, like domain.com (without www).", vbExclamation, "Domain.com is not a valid domain.")
                            Exit Sub
                        End If
                    Catch
                    End Try
                    'reset the progressbar
                    Try
                        ' Resets the counters to the same starting values as the field
                        ' initializers, so a second run does not carry over totals from the first.
                        currenturl = 0
                        urlsdone = 1
                        urlsfailed = 0
                        urlssuccess = 0
                    Catch
                    End Try
                    'get the starttime in order to calculate the time left
                    Try
                        ' The worker measures elapsed time from this moment to estimate the
                        ' minutes left.
                        start_time = Now()
                    Catch
                    End Try
                    'check domain for working url
                    Try
                        ' The probe uses a 10 second timeout. Any exception, including an error
                        ' status reported by GetResponse, shows the message and returns before any
                        ' control is disabled, so the form stays editable.
                        Dim request As HttpWebRequest = WebRequest.Create("http://" & domainbox.Text)
                        request.Timeout = 10000
                        Dim response = request.GetResponse()
                        response.Close()
                    Catch webexc As Exception
                        MsgBox("It looks like " & domainbox.Text & " is not a working url. The following error has occurred while performing a request to your url:" & ControlChars.NewLine & ControlChars.NewLine & webexc.Message.ToString & ControlChars.NewLine & ControlChars.NewLine & "Please check your url and make sure you have entered it like domain.com (without www), and try again.", vbExclamation, domainbox.Text & " is not a valid domain.")
                        Exit Sub
                    End Try
                    'if check succeeded, disable controls and start the process
                    domainbox.ReadOnly = True
                    gobutton.Enabled = False
                    DatabaseToolStripMenuItem.Enabled = False
                    'get urls
                    geturls()
                    'set vars
                    Try
                        ' The list has just been reloaded, so it still holds raw {url} templates.
                        ' Without that reload, the previous run's domain would already be filled
                        ' in and the new one could not be inserted.
                        lblstatus.Text = "Generating urls."
                        useddomain = domainbox.Text
                        ' For example, 500 loaded lines give urlstodo = 499, which the first
                        ' status message reports as the number of URLs left.
                        urlstodo = loadedurls - 1
                        ' Every {url} in every line is replaced with the cleaned domain. The line
                        ' count does not change, so loadedurls still matches the list.
                        urlbox.Text = Replace(urlbox.Text, "{url}", useddomain)
                    Catch
                    End Try
                    'send stats webservice
                    Try
                        ' Any error from the stats call is swallowed here so that it cannot
                        ' prevent the run from starting.
                        submitstats()
                    Catch
                    End Try
                    'start the program
                    runningflag = True
                    ' The button is enabled again with the "Stop!" label. Because runningflag is
                    ' now true, the next click goes to the abort branch.
                    gobutton.Text = "Stop!"
                    gobutton.Enabled = True
                    Try
                        lblstatus.Text = "Starting submitting urls."
                        Try
                            ' One list line maps to one progress step, since the worker sets the
                            ' bar to currenturl after each increment.
                            ProgressBar.Maximum = loadedurls
                        Catch
                        End Try
                        ' The requests run off the UI thread. Every control access inside
                        ' dowebrequests therefore goes through Me.Invoke.
                        thread1 = New Thread(AddressOf dowebrequests)
                        thread1.Start()
                    Catch
                    End Try
                End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Worker loop. For each URL it advances the counters and UI, sends a request with a 4 second
    ''' timeout, optionally loads the page in the browser, and logs in dev mode. It then checks for
    ''' exit, abort or the last URL. When it finishes normally, it shows the summary and unlocks the
    ''' form.
    ''' </summary>
    Private Sub dowebrequests()
        Try
            ' The Lines array is read once on the UI thread. For Each evaluates it a single time,
            ' so edits to urlbox during the run do not change the list being walked.
            For Each Line As String In Me.Invoke(Function() urlbox.Lines)
                If exitflag = True Then
                    Exit Sub
                End If

                'DO WEB REQUEST
                Try
                    'increase counter and show it in the progressbar
                    Try
                        currenturl = currenturl + 1
                        Me.Invoke(Sub() ProgressBar.Value = currenturl)
                        ' The success count is recomputed from the other two counters on every
                        ' pass. This overwrites any adjustment made in the failure branch.
                        urlssuccess = urlsdone - urlsfailed
                    Catch
                    End Try
                    'calc time left and get current timeu
                    Try
                        stop_time = Now()
                        elapsed_time = stop_time.Subtract(start_time)
                        ' Example: after 5 minutes with urlsdone = 10 and urlstodo = 490, the
                        ' estimate is 5 / 10 * 490 = 245 minutes. Assigning the result to an
                        ' Integer rounds it.
                        timeleft = elapsed_time.TotalMinutes / urlsdone * urlstodo
                    Catch
                    End Try
                    'update time left label
                    Try
                        Me.Invoke(Sub() lblstatus.Text = "Submitting url " & currenturl & " of " & loadedurls.ToString & ". " & urlstodo.ToString & " urls left (" & urlssuccess.ToString & " succeeded and " & urlsfailed.ToString & " failed). Approximately " & timeleft & " minutes left.")
                    Catch
                    End Try
                    ' perform web request
                    Try
                        ' firstly setup the request
                        Dim request As HttpWebRequest = WebRequest.Create(Line)
                        ' Each URL gets at most 4 seconds, compared with 10 seconds for the
                        ' initial domain probe.
                        request.Timeout = 4000
                        Try
                            Dim response = request.GetResponse()
                            response.Close()
                            'load external page if fast mode is not enabled
                            If fastmode = 0 Then
                                ' Navigation happens on the UI thread. The worker then sleeps 2
                                ' seconds, which gives the page time to load before the next URL
                                ' replaces it.
                                Me.Invoke(Sub() weburlbrowser.Navigate(Line))
                                Thread.Sleep(2000)
                            End If
                            'log succes to file if devmode is on
                            If devmode = 1 Then
                                ' Dev mode appends each successful URL to a text file on the
                                ' current user's desktop. The file is opened and closed for every
                                ' line.
                                Dim succesrequest As String = "C:\Users\" & Environment.UserName & "\Desktop\seoindexboostersucces.txt"
                                Dim SW2 As New IO.StreamWriter(succesrequest, True)
                                SW2.WriteLine(Line)
                                SW2.Close()
                            End If
                        Catch webexc As WebException
                            'on web request fail, count amount of failed requests and also log URLs to file
                            urlsdone = urlsdone + 1
                            ' A failed URL updates the counters here. Continue For then skips the
                            ' shared update at the end of the loop, so each URL adds to urlsdone
                            ' only once.
                            urlstodo = loadedurls - urlsdone
                            urlsfailed = urlsfailed + 1
                            urlssuccess = urlssuccess - 1
                            If devmode = 1 Then
                                Dim failedrequest As String = "C:\Users\" & Environment.UserName & "\Desktop\seoindexboosterfailed.txt"
                                Dim SW As New IO.StreamWriter(failedrequest, True)
                                SW.WriteLine(Line)
                                SW.Close()
                            End If
                            ' When an abort is pending, execution falls through instead of
                            ' continuing, so the abort check below runs straight after this failed
                            ' URL.
                            If abortflag = False Then
                                Continue For
                            End If
                        End Try
                    Catch
                    End Try

                    'STOP PROGRAM IF USER WISHES
                    If exitflag = True Then
                        Exit Sub
                    End If
                    'log abort if user wishes
                    If runningflag = True And abortflag = True Then
                        ' Invoke runs synchronously, so the controls are restored and both flags
                        ' are cleared on the UI thread before the worker exits. The next click
                        ' then starts a fresh run.
                        Me.Invoke(Sub()
                                      lblstatus.Text = "Aborted! Press go to restart"
                                      ProgressBar.Value = 0
                                      gobutton.Text = "Go!"
                                      domainbox.ReadOnly = False
                                      gobutton.Enabled = True
                                      DatabaseToolStripMenuItem.Enabled = True
                                      runningflag = False
                                      abortflag = False
                                  End Sub)
                        Exit Sub
                    End If
                    'quit if all urls done
                    If currenturl = loadedurls Then
                        ' The run ends as soon as the counter reaches the loaded total, and
                        ' control goes on to the completion messages below.
                        Exit For
                    End If
                Catch
                End Try
                'count requests done for statistics
                urlsdone = urlsdone + 1
                urlstodo = loadedurls - urlsdone
                ' Repaints the form from the UI thread so the progress bar and label updates
                ' become visible.
                Me.Invoke(Sub() Me.Refresh())
            Next
        Catch
        End Try
        'STOP PROGRAM IF USER WISHES (the form is gone)
        If exitflag = True Then
            ' A closed form skips the completion messages and the control resets below.
            Exit Sub
        End If
        'set done layout
        Me.Invoke(Sub() lblstatus.Text = "Done submitting " & loadedurls.ToString & " urls!")
        Try
            ' The summary box is shown through Invoke, so it is raised from the UI thread. While
            ' it is open, the unlock step below waits.
            Me.Invoke(Sub() MsgBox("Done sending " & useddomain.ToString & " to " & loadedurls.ToString & " urls (" & urlssuccess.ToString & " urls succeeded and " & urlsfailed.ToString & " urls failed). Look back in a couple of hours on Google, and you'll find your backlinks." & ControlChars.NewLine & "If you like this program, please click one of the displayed ads, or buy me a beer via the donate button :).", vbInformation, "Done!"))
        Catch
        End Try
        'allow input again
        Me.Invoke(Sub()
                      ' Undoes the locking done in gobutton_Click. Clearing runningflag makes the
                      ' next click start a run instead of aborting.
                      domainbox.ReadOnly = False
                      gobutton.Enabled = True
                      DatabaseToolStripMenuItem.Enabled = True
                      gobutton.Text = "Go!"
                      runningflag = False
                  End Sub)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            geturls()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Loads the URL list. urlbox is first reset, then the list is downloaded from the web; if that
    ''' throws, the embedded resource is used instead. If both fail, the form is left locked. Each
    ''' successful path sets loadedurls from the resulting line count.
    ''' </summary>
    Private Sub geturls()

        'clear database
        lblstatus.Text = "Clearing database."
        ' If both loads fail, urlbox is left holding only this single address.
        urlbox.Text = adurl

        Try
            'fetch web database
            lblstatus.Text = "Fetching database from rankhelper.example."
            Dim url As String = "http://www.rankhelper.example/urldb/urldb.txt"
            Dim objWebClient As New WebClient
            objWebClient.UseDefaultCredentials = True
            objWebClient.Credentials = New NetworkCredential("<USERNAME>", "<PASSWORD>")
            ' The whole response is read into urlbox at once. Using closes the stream even if
            ' reading throws, and the outer Catch then moves to the local list.
            Using objStream As Stream = objWebClient.OpenRead(url)
                Dim objReader As New StreamReader(objStream)
                Dim objLine As String
                objLine = ""
                objLine = objReader.ReadToEnd
                urlbox.Text = objLine
            End Using
            databaseused = "web"
            'indicate amount of urls loaded
            loadedurls = urlbox.Lines.Length
            lblstatus.Text = "Loaded database from rankhelper.example. " & loadedurls.ToString & " urls loaded. Ready to go!"
        'Load database from local resources if webserver fails
        Catch ex As Exception
            Try
                lblstatus.Text = "Fetching database from rankhelper.example has failed, trying local database."
                urlbox.Text = My.Resources.urls
                loadedurls = urlbox.Lines.Length
                lblstatus.Text = "Loaded local database. " & loadedurls.ToString & " urls loaded. Ready to go!"
            Catch
                'disable everything on local loading fail
                databaseused = "none"
                lblstatus.Text = "ERROR: could not load database! Please restart the program and try again."
                domainbox.ReadOnly = True
                gobutton.Enabled = False
            End Try
        End Try


    End Sub
    ''' <summary>
    ''' Sends one usage record. Each field starts as "unknown" and is filled in its own Try, so a
    ''' single failing property only leaves that one field at its default. Everything is then sent
    ''' as query parameters of a single GET request with an 8 second timeout. Any failure is
    ''' swallowed.
    ''' </summary>
    Sub submitstats()
        Dim logdate As String = "0000-00-00 00:00:00"
        Dim logusername As String = "unknown"
        Dim logpcname As String = "unknown"
        Dim logdomainsubmitted As String = "unknown"
        Dim logurlscount As String = "unknown"
        Dim logwindowsversion As String = "unknown"
        Dim logprogramversion As String = "unknown"
        Dim loglocale As String = "unknown"
        Dim logdatabaseused As String = "unknown"
        Dim logfastmode As String = "unknown"

        Try
            Try
                ' Client-side timestamp in a fixed 24-hour format, independent of the user's
                ' regional date settings.
                logdate = Format(Date.Now, "yyyy-MM-dd HH:mm:ss")
            Catch
            End Try

            Try
                logusername = Environment.UserName
            Catch
            End Try

            Try
                logpcname = Environment.MachineName
            Catch
            End Try

            Try
                logwindowsversion = Environment.OSVersion.ToString
            Catch
            End Try

            Try
                logprogramversion = currentversion
            Catch
            End Try
            Try
                loglocale = System.Windows.Forms.Application.CurrentCulture.ToString
            Catch
            End Try

            Try
                ' useddomain is Nothing until the first run sets it. ToString would then throw and
                ' the field would stay "unknown".
                logdomainsubmitted = useddomain.ToString
            Catch
            End Try

            Try
                logurlscount = loadedurls.ToString
            Catch
            End Try

            Try
                logdatabaseused = databaseused.ToString
            Catch
            End Try

            Try
                ' Reports "fast" only for fastmode 1. Every other value is reported as
                ' "extensive".
                If fastmode = 1 Then
                    logfastmode = "fast"
                Else
                    logfastmode = "extensive"
                End If
            Catch
            End Try

            Dim request As HttpWebRequest
            request = WebRequest.Create("http://www.rankhelper.example/api/api.php?requestkey=<API_KEY>&requestfunction=stats&statsclientdatetime=" & logdate & "&statsuser=" & logusername & "&statspcname=" & logpcname & "&statswindowsversion=" & logwindowsversion & "&statsprogramversion=" & logprogramversion & "&statsdomain=" & logdomainsubmitted & "&statsurls=" & logurlscount & "&statsdb=" & logdatabaseused & "&statsculture=" & loglocale & "&statspublic=" & logpublic & "&statsmode=" & logfastmode & "")
            request.Timeout = 8000
            Dim response = request.GetResponse()
            response.Close()

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' geturls handles its own failures, so this message is shown whichever source provided the
    ''' list, along with whatever count resulted.
    ''' </summary>
    Private Sub UpdateDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateDatabaseToolStripMenuItem.Click
        Try
            geturls()
            MsgBox("Database up to date. Loaded " & loadedurls.ToString & " urls.", vbInformation, "Database up to date")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Try
            AboutBox.Show()
        Catch
        End Try
    End Sub
    Private Sub LicenseAgreementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseAgreementToolStripMenuItem.Click
        license.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            ' Setting the flag before closing makes the FormClosing handler skip its own exit call
            ' and makes the worker stop at its next check.
            exitflag = True
            Me.Close()
            Application.Exit()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Also covers closing through the window's close button, which never passes through the Exit
    ''' menu item, so the worker still sees exitflag.
    ''' </summary>
    Private Sub closeprogram(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        Try
            If exitflag = False Then
                exitflag = True
                Application.Exit()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ContactToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactToolStripMenuItem.Click
        Try
            contact.Show()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub WwwseoindexboostercomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WwwseoindexboostercomToolStripMenuItem.Click
        Try
            Process.Start("http://www.rankhelper.example")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Collapses the ad area back to its compact size. This reverses the enlargement made in
    ''' webadbrowser_DocumentCompleted (391 and 130 against 600 and 370) and reloads the ad page.
    ''' </summary>
    Private Sub adclose(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblclose.Click
        Try
            webadbrowser.Stop()
            webadbrowser.Navigate(adurl)
            webadbrowser.ScrollBarsEnabled = False
            Me.Height = 391
            webadbrowser.Height = 130
            lblclose.Visible = False
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler. rbnormal checked gives fastmode 1, and any other
    ''' state gives 0. The two If blocks always leave exactly one of those values.
    ''' </summary>
    Private Sub cbfastmode_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbextensive.CheckedChanged, rbnormal.CheckedChanged
        Try
            If rbnormal.Checked = True Then
                fastmode = 1
            End If

            If rbnormal.Checked <> True Then
                fastmode = 0
            End If
        Catch
        End Try
    End Sub
    Private Sub AutomaticUpdatercheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutomaticUpdater.ReadyToBeInstalled
        Try
            Dim message As String
            Dim title As String
            Dim style As MsgBoxStyle
            Dim response As MsgBoxResult
            message = "An updated version of SEOindexbooster is ready to install!" & ControlChars.NewLine & "Please update as soon as possible. This new version contains an updated url database file." & ControlChars.NewLine & ControlChars.NewLine & "Changes:" & ControlChars.NewLine & AutomaticUpdater.Changes.ToString & ControlChars.NewLine & ControlChars.NewLine & "Do you want to update now?"
            ' The second button, No, is the default, so pressing Enter declines. InstallNow is
            ' only called on Yes.
            style = vbYesNo Or vbInformation Or vbDefaultButton2
            title = "New version of SEOindexbooster available!"
            response = MsgBox(message, style, title)

            If response = vbYes Then
                AutomaticUpdater.InstallNow()
            End If
        Catch
        End Try
    End Sub
    Private Sub webadbrowser_DocumentCompleted() Handles webadbrowser.DocumentCompleted
        Try
            ' While the ad page itself is showing, nothing changes. Any other address, for example
            ' after clicking an ad, enlarges the form and the browser and shows the close label.
            If webadbrowser.Url = New Uri(adurl) Then
            Else
                Me.Height = 600
                webadbrowser.Height = 370
                lblclose.Visible = True
                webadbrowser.ScrollBarsEnabled = True
            End If
        Catch
        End Try
    End Sub
    Private Sub webBrowser1_download(ByVal sender As Object, ByVal e As CancelEventArgs) Handles weburlbrowser.FileDownload
        Try
            ' Cancels the download and navigates to the browser's StatusText instead, so opening
            ' pages during a run does not stop at a download prompt.
            weburlbrowser.Navigate(weburlbrowser.StatusText)
            e.Cancel = True
        Catch
        End Try
    End Sub
    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As CancelEventArgs) Handles weburlbrowser.NewWindow
        Try
            ' Cancels the new window and navigates to StatusText in the same control, so pages
            ' opened during a run stay inside weburlbrowser.
            weburlbrowser.Navigate(weburlbrowser.StatusText)
            e.Cancel = True
        Catch
        End Try
    End Sub
    Private Sub BrowserNewWindow(ByVal sender As Object, ByVal e As CancelEventArgs)
        Try
            e.Cancel = True
            weburlbrowser.Navigate(weburlbrowser.StatusText)
        Catch

        End Try
    End Sub
End Class
