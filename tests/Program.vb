' Drives the program's own forms as My.Application joins them, under Xvfb. Run it with TMPDIR set
' to a fresh folder, the program's temp folder, and COMSPEC set to stubs/cmd (see README.md).
Module Program
    ''' <summary>
    ''' Run adds one to exactly one of these per test, and Main turns a nonzero failed count into
    ''' the process exit code.
    ''' </summary>
    Private passed As Integer, failed As Integer
    ''' <summary>
    ''' Button captions for upcoming message boxes, taken in order by answerer_Tick; an empty queue
    ''' means OK, so a non-OK answer must be queued before the action that raises its box.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of String)
    ''' <summary>
    ''' Text of each message box answered so far; Run clears it per test and some tests clear it
    ''' again, so checks and timeout reports see only the boxes their action caused.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)
    ''' <summary>
    ''' Ticks every 100 ms on the UI thread, so it still answers modal boxes while a test is pumping
    ''' messages in WaitFor or a box runs its own modal loop.
    ''' </summary>
    Private WithEvents answerer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Scratch folder under the temp path, created at module start; sites, the icon and every build
    ''' output go in subfolders, and NoJava uses it as the only PATH entry.
    ''' </summary>
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "tests")).FullName

    Sub Main()
        ' UI-thread exceptions then propagate instead of opening the error dialog, so a failing
        ' handler reached through PerformClick lands in Run's Catch.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
        ' Started before the first test so that boxes raised during startup are answered as well.
        answerer.Start()
        ' Order matters: later tests reuse the main window that Start opens and the template it
        ' decodes, Closing shuts every window, and NoJava then expects a fresh start.
        Run("start: splash, main window, template decoded", AddressOf Start)
        Run("an empty field stops the build with its message", AddressOf EmptyFields)
        Run("local website, Index.html, chosen icon", AddressOf LocalSite)
        Run("local website, Index.php, default icon", AddressOf LocalSitePhp)
        Run("web URL, http://", Sub() WebSite(False))
        Run("web URL, https://", Sub() WebSite(True))
        Run("About Us opens the about window", AddressOf AboutUs)
        Run("closing the main window closes the others and deletes apkd.cmd", AddressOf Closing)
        Run("start without Java: the message, Cancel closes the program", AddressOf NoJava)
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Environment.Exit(If(failed = 0, 0, 1))
    End Sub

    Private Sub Run(name As String, test As Action)
        ' Keeps each test's checks limited to the messages that test caused.
        messages.Clear()
        Try
            ' Any exception, a failed Check or a WaitFor timeout included, counts as one failure,
            ' and the run goes on with the next test.
            test()
            passed += 1
            Console.WriteLine("PASS " & name)
        Catch ex As Exception
            failed += 1
            Console.WriteLine("FAIL " & name & ": " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' The program's own default form instances, so tests drive the very objects the application
    ''' shows; touching a disposed one yields a new one.
    ''' </summary>
    Private ReadOnly Property Forms As Website_to_APK_Builder.My.MyProject.MyForms
        Get
            Return Website_to_APK_Builder.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Finds an open window by Name and returns Nothing when none is open, whereas Forms would
    ''' create the window.
    ''' </summary>
    Private Function Open(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name)
    End Function

    ''' <summary>Answers each MsgBox with the next queued button, OK when none is queued.</summary>
    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        ' At most one box is handled per tick; a second box waits for the next tick.
        For Each box As Form In Application.OpenForms
            ' The Tag marks a box as answered, because it can still be listed on the next tick
            ' before it has closed.
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Tag Is Nothing Then
                box.Tag = "answered"
                ' The text comes from the non-public msgbox_text field of Mono's MessageBoxForm,
                ' read by reflection.
                messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                Dim answer = If(answers.Count > 0, answers.Dequeue(), "OK")
                ' The button is matched by caption, so a queued answer such as Cancel must equal a
                ' button's text exactly; First throws when none matches.
                box.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Pumps messages between polls so that form events, timers and the answerer keep running on
    ''' this single thread; the timeout reports the messages seen, which often explain the stall.
    ''' </summary>
    Private Sub WaitFor(what As String, condition As Func(Of Boolean), Optional seconds As Integer = 90)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("waited for " & what & "; messages: " & String.Join(" / ", messages))
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Failures carry the messages seen so far, e.g. a validation box that explains why a build
    ''' never started.
    ''' </summary>
    Private Sub Check(ok As Boolean, what As String)
        If Not ok Then Throw New Exception(what & "; messages: " & String.Join(" / ", messages))
    End Sub

    ''' <summary>
    ''' Runs a tool found on PATH and fails the test on a nonzero exit code; output is read to the
    ''' end before waiting, so a full pipe cannot stall the tool.
    ''' </summary>
    Private Function Tool(file As String, args As String) As String
        Dim p = Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Check(p.ExitCode = 0, file & " " & args & " failed: " & output)
        Return output
    End Function

    Private Sub Start()
        ' Showing the splash screen starts the program the way its startup does; the splash is
        ' expected to open html2apk and then close itself.
        Dim splash = Forms.splashscreen1
        splash.Show()
        WaitFor("the main window", Function() Open("html2apk") IsNot Nothing AndAlso Open("html2apk").Visible)
        Check(splash.IsDisposed, "the splash screen is still open")
        ' Decoding finishes after the main window appears; the test takes apktool.yml in the temp
        ' data folder as its end, and the manifest must still hold the placeholder app name.
        WaitFor("the decoded template", Function() File.Exists(Path.Combine(Path.GetTempPath(), "data", "apktool.yml")))
        Check(File.ReadAllText(Path.Combine(Path.GetTempPath(), "data", "AndroidManifest.xml")).Contains("YourAppName"), "the manifest holds no YourAppName")
        Check(messages.Count = 0, "a message was shown")
    End Sub

    Private Sub EmptyFields()
        Dim main = Forms.html2apk
        ' Each tuple holds local mode or not, folder or URL, title, output path and the single
        ' expected message; each case leaves exactly one field empty.
        For Each c In {(True, "", "Title", work, "Specify Path to HTML Directoy!"), (False, "", "Title", work, "Specify Web URL!"),
                       (True, work, "", work, "Specify Application Title"), (True, work, "Title", "", "Specify Path to your output App")}
            If c.Item1 Then main.local.Checked = True Else main.web.Checked = True
            main.TextBox1.Text = c.Item2
            main.TextBox2.Text = c.Item3
            main.TextBox3.Text = c.Item4
            messages.Clear()
            ' With a field empty, Button4 must show only that message and start nothing, so
            ' Button4 stays enabled and start stays disabled.
            main.Button4.PerformClick()
            Check(messages.SequenceEqual({c.Item5}), "expected only " & c.Item5)
            Check(main.Button4.Enabled AndAlso Not main.start.Enabled, "a build started without " & c.Item5)
        Next
        ' Later tests assume local mode.
        main.local.Checked = True
    End Sub

    ''' <summary>Clicks "Generate APK !", answers OK and waits for Finish!, which it clicks; returns the APK.</summary>
    Private Function Build(output As String) As ZipArchive
        Dim main = Forms.html2apk
        messages.Clear()
        ' Each build writes to its own subfolder of work, so an APK from an earlier build cannot
        ' pass for this one.
        main.TextBox3.Text = Directory.CreateDirectory(Path.Combine(work, output)).FullName
        main.Button4.PerformClick()
        ' A disabled Button4 is the sign that validation passed and the build began.
        Check(Not main.Button4.Enabled, "the build did not start")
        ' The convert window's label reports success; builds can be slow, so this wait allows 300
        ' seconds.
        WaitFor("APK Generated Successfully!", Function() Forms.convert.Label1.Text = "APK Generated Successfully!", 300)
        Check(Forms.convert.cancel.Enabled AndAlso Forms.convert.cancel.Text = "Finish!", "no Finish! button")
        ' Finish! must close the convert window and re-enable Button4, and the only message
        ' allowed is the confirmation answered OK.
        Forms.convert.cancel.PerformClick()
        Check(Open("convert") Is Nothing AndAlso main.Button4.Enabled, "Finish! left the build unfinished")
        Check(messages.Count = 1, "other messages than the confirmation")
        ' The output file name is fixed, whatever the title.
        Dim apk = Path.Combine(main.TextBox3.Text, "Your_Web_App.apk")
        ' apksigner verify fails the test through Tool when the APK's signature does not check
        ' out.
        Tool("apksigner", "verify """ & apk & """")
        ' The caller owns the returned archive and disposes it with Using.
        Return ZipFile.OpenRead(apk)
    End Function

    Private Function Text(apk As ZipArchive, name As String) As String
        ' GetEntry gives Nothing for a missing entry, so that case fails with an exception rather
        ' than a Check message.
        Using reader As New StreamReader(apk.GetEntry(name).Open())
            Return reader.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Reads label and icons of the APK in TextBox3's folder, i.e. the latest build, from aapt's
    ''' badging output.
    ''' </summary>
    Private Function Badging() As String
        Return Tool("aapt", "dump badging """ & Path.Combine(Forms.html2apk.TextBox3.Text, "Your_Web_App.apk") & """")
    End Function

    ''' <summary>Every launcher icon that the APK's badging names holds the given PNG.</summary>
    Private Sub CheckIcons(apk As ZipArchive, png As Byte())
        ' A line such as application-icon-160:'<path>' holds the icon's path between quotes;
        ' splitting on the quote makes it piece 1.
        Dim icons = Badging().Split(ControlChars.Lf).
            Where(Function(l) l.StartsWith("application-icon-")).Select(Function(l) l.Split("'"c)(1)).ToList()
        ' Four densities are expected, and each entry must equal the PNG byte for byte, so the
        ' builder has to copy the file unchanged.
        Check(icons.Count = 4, "expected four densities: " & String.Join(", ", icons))
        For Each icon In icons
            Using s = apk.GetEntry(icon).Open(), m As New MemoryStream()
                s.CopyTo(m)
                Check(m.ToArray().SequenceEqual(png), icon & " is not the chosen icon")
            End Using
        Next
    End Sub

    Private Sub LocalSite()
        ' The site brings its own index.html and a second page, which must reach assets as
        ' written.
        Dim site = Directory.CreateDirectory(Path.Combine(work, "site")).FullName
        File.WriteAllText(Path.Combine(site, "index.html"), "<p>own index</p>")
        File.WriteAllText(Path.Combine(site, "about.html"), "<p>about</p>")
        Dim icon = Path.Combine(work, "icon.png")
        ' A 40 by 40 PNG with one red pixel gives bytes that differ from the program's default
        ' icon.
        Using b As New Drawing.Bitmap(40, 40)
            b.SetPixel(1, 1, Drawing.Color.Red)
            b.Save(icon, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim main = Forms.html2apk
        main.TextBox1.Text = site
        main.TextBox2.Text = "My Site"
        main.RadioButton1.Checked = True
        ' Setting ImageLocation is how the icon is chosen; an empty value later means no chosen
        ' icon.
        main.PictureBox2.ImageLocation = icon
        Using apk = Build("local")
            Check(Badging().Contains("application-label:'My Site'"), "not labelled My Site")
            Check(Text(apk, "assets/index.html") = "<p>own index</p>" AndAlso Text(apk, "assets/about.html") = "<p>about</p>", "the site's files are not in assets")
            ' The APK must still carry dafaultpage.html next to the site's files.
            Check(apk.GetEntry("assets/dafaultpage.html") IsNot Nothing, "no dafaultpage.html")
            CheckIcons(apk, File.ReadAllBytes(icon))
        End Using
    End Sub

    ''' <summary>A new start, and a build started before the template is decoded.</summary>
    Private Sub LocalSitePhp()
        ' Closing disposes the default instance, so the next Forms.html2apk access creates a new
        ' window and Show starts it afresh, template decode included.
        Forms.html2apk.Close()
        Forms.html2apk.Show()
        Dim main = Forms.html2apk
        main.TextBox2.Text = "Php Site"
        main.TextBox1.Text = Directory.CreateDirectory(Path.Combine(work, "phpsite")).FullName
        File.WriteAllText(Path.Combine(main.TextBox1.Text, "index.php"), "<?php echo 1; ?>")
        main.RadioButton2.Checked = True
        main.PictureBox2.ImageLocation = ""
        ' No WaitFor precedes Build, so the build may begin while the template is still being
        ' decoded.
        Using apk = Build("php")
            Check(Text(apk, "assets/index.php") = "<?php echo 1; ?>", "the site's index.php is not in assets")
            ' The generated index.html must equal the indexphp resource, the page that leads to
            ' index.php.
            Check(Text(apk, "assets/index.html") = Website_to_APK_Builder.My.Resources.indexphp, "index.html does not open index.php")
            ' With ImageLocation empty, every icon must equal the appicon resource.
            CheckIcons(apk, Website_to_APK_Builder.My.Resources.appicon)
        End Using
    End Sub

    Private Sub WebSite(secure As Boolean)
        Dim main = Forms.html2apk
        main.web.Checked = True
        ' Web mode must relabel the field as URL, make it editable, disable the folder button and
        ' the index choice, and show the scheme group.
        Check(main.Label1.Text = "URL: " AndAlso Not main.TextBox1.ReadOnly AndAlso Not main.Button1.Enabled AndAlso Not main.RadioButton1.Enabled AndAlso main.GroupBox2.Visible, "the form is not in web mode")
        If secure Then main.https.Checked = True Else main.http.Checked = True
        main.TextBox2.Text = If(secure, "Secure Site", "Web Site")
        ' Each build follows an earlier one of this run that had another title.
        For Each url In If(secure, {"example.org/app", "https://example.org/app"}, {"example.org/app"})
            main.TextBox1.Text = url
            Using apk = Build(If(secure, "https", "http"))
                ' The label must follow the current title, not one left over from an earlier
                ' build.
                Check(Badging().Contains("application-label:'" & main.TextBox2.Text & "'"), "not labelled " & main.TextBox2.Text)
                Dim page = Text(apk, "assets/index.html")
                ' Quoting the expected URL makes the match exact, so a doubled or wrong scheme
                ' fails.
                Check(page.Contains(If(secure, """https://example.org/app""", """http://example.org/app""")), "index.html sends elsewhere: " & page)
            End Using
        Next
        ' Switching back to local must clear the URL and restore the folder controls that later
        ' tests use.
        main.local.Checked = True
        Check(main.TextBox1.Text = "" AndAlso main.Button1.Enabled AndAlso Not main.GroupBox2.Visible, "Local Website did not bring the folder controls back")
    End Sub

    Private Sub AboutUs()
        Dim link = Forms.html2apk.LinkLabel1
        ' OnLinkClicked is not public, so reflection raises LinkClicked as a user's click would,
        ' which runs the program's handler.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        WaitFor("the about window", Function() Open("about") IsNot Nothing AndAlso Open("about").Visible, 10)
    End Sub

    Private Sub Closing()
        ' A convert window is opened too, so the check proves that closing the main window closes
        ' it as well.
        Forms.convert.Show()
        Forms.html2apk.Close()
        ' One message pump lets pending closes finish before the windows are counted.
        Application.DoEvents()
        Check(Application.OpenForms.Count = 0, "windows left open")
        ' apkd.cmd in the temp folder must be gone once the main window has closed.
        Check(Not File.Exists(Path.Combine(Path.GetTempPath(), "apkd.cmd")), "apkd.cmd is still there")
    End Sub

    Private Sub NoJava()
        ' PATH is narrowed to the work folder so that java cannot be found; Finally restores it
        ' even when the wait times out.
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", work)
        Try
            ' Cancel is queued before Show because the No Java message appears while the window
            ' loads.
            answers.Enqueue("Cancel")
            Forms.html2apk.Show()
            ' Under Mono a form closed in its Load stays in OpenForms, disposed.
            WaitFor("the window to close", Function() Application.OpenForms.Cast(Of Form)().All(Function(f) f.IsDisposed), 10)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        ' Exactly one message must have appeared, and it must be the No Java one.
        Check(messages.Count = 1 AndAlso messages(0).StartsWith("No Java Installed"), "no Java message")
    End Sub
End Module
