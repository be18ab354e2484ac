Imports System.IO

Public Class html2apk
    Private Sub html2apk_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        about.Close()
        convert.Close()

        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "apkd.cmd"))    'Delete File apkd.cmd from WIndows Temp
    End Sub

    Private Sub html2apk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        splashscreen1.Close()
        TextBox2.Focus()
        TextBox3.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        GroupBox2.Visible = False   'For URL Access

        ' start_Tick edits data/AndroidManifest.xml in this folder, so a copy left by an earlier
        ' run is removed first.
        If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(IO.Path.GetTempPath, "data")) Then
            Directory.Delete(IO.Path.Combine(IO.Path.GetTempPath, "data"), True) 'Delete Directory data from WIndows Temp
        End If

        Dim psi = New ProcessStartInfo("java")
        psi.WindowStyle = ProcessWindowStyle.Hidden
        psi.CreateNoWindow = True   'Start Invisible Process Java.EXE

        Try
            ' Process.Start throws when no java executable can be found, and that is the Java
            ' check; any other exception in this Try, such as a failed resource write, lands in
            ' the same Catch and shows the same Java message.
            Process.Start(psi)  'Check If Java is Installed

            'Write various Resources in Windows Temp 
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "data.apk"), My.Resources.data, False)
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "7za.exe"), My.Resources._7za, False)
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "apktool.jar"), My.Resources.apktool, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "apkd.cmd"), My.Resources.apkd, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "move.cmd"), My.Resources.move, False)
            ' Shell returns without waiting, so apkd.cmd keeps running while the form is in use;
            ' start_Tick waits for it to finish before it touches data/ or data.apk.
            Shell(IO.Path.Combine(IO.Path.GetTempPath, "apkd.cmd"), AppWinStyle.Hide)

        Catch ex As Exception
            Dim result As MsgBoxResult
            result = MsgBox("No Java Installed" + vbNewLine + "Install Java and Restart Application" + vbNewLine + "Click OK to Download Java from" + vbNewLine + "https://www.java.com", MsgBoxStyle.OkCancel)    'If Java is not Installed Download From Web
            If (result = MsgBoxResult.Ok) Then
                Process.Start("https://www.java.com")
                Me.Close()
            ElseIf (result = MsgBoxResult.Cancel) Then
                Me.Close()

            End If

        End Try

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' In web mode TextBox1 holds the URL, so one check covers both modes.
        If TextBox1.Text = "" Then
            If local.Checked Then
                MsgBox("Specify Path to HTML Directoy!")    'Make Sure User Selects HTML Directory to Covert from Local Folder 
            Else
                MsgBox("Specify Web URL!")    'Make Sure User Enters Web URL To Covert
            End If
        ElseIf TextBox2.Text = "" Then
            MsgBox("Specify Application Title") 'Make Sure Application Name is Entered

        ElseIf TextBox3.Text = "" Then
            MsgBox("Specify Path to your output App")   'Make Sure User Selects Output Folder Path For Apk

        Else
            Dim result As MsgBoxResult
            result = MsgBox("Be Patient if Website2APK becomes Non-Responsive for a while" + vbNewLine + "Press OK Start Building your App", MsgBoxStyle.OkCancel)
            If (result = MsgBoxResult.Ok) Then
                ' Button4 is enabled again only in timercopy_Tick, so a second build cannot be
                ' started from here while one is in progress.
                Button4.Enabled = False

                ' CopyDirectory later merges into assets, so without this delete, files from an
                ' earlier build would end up in this one.
                If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(IO.Path.GetTempPath, "assets")) Then

                    Directory.Delete(IO.Path.Combine(IO.Path.GetTempPath, "assets"), True)  'Delete Existing Directory assets in Windows Temp
                End If

                If My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(IO.Path.GetTempPath, "res")) Then

                    Directory.Delete(IO.Path.Combine(IO.Path.GetTempPath, "res"), True)     'Delete Existing Directory res in Windows Temp
                End If
                ' start has no Interval set, so it fires after the default 100 ms, letting this
                ' click handler return before the long work in start_Tick begins.
                start.Enabled = True    'Start Conversion Process

            End If

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FolderBrowserDialog1.ShowDialog()
        ' On cancel SelectedPath keeps its previous value, so an earlier folder choice stays in
        ' place.
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
        If TextBox1.Text <> "" Then
            Button1.Text = "Change..."  'Browse Folder to Convert
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click 'Change Folder where User wants Output APK
        FolderBrowserDialog2.ShowDialog()
        ' On cancel SelectedPath keeps its last value; before any choice that is empty, which
        ' clears the Desktop default and makes Button4 ask for an output path.
        TextBox3.Text = FolderBrowserDialog2.SelectedPath
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.Title = "Select Icon for Your Web App"
        OpenFileDialog1.ShowDialog()
        ' If the dialog is cancelled, FileName keeps its last value, which is empty until an icon
        ' has been chosen once.
        PictureBox2.ImageLocation = OpenFileDialog1.FileName    'Custom Icon for User

    End Sub

    Private Sub timercopy_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timercopy.Tick

        ' Overwrites any earlier Your_Web_App.apk in the output folder.
        My.Computer.FileSystem.CopyFile(IO.Path.Combine(IO.Path.GetTempPath, "Learn_C.signed.apk"), IO.Path.Combine(TextBox3.Text, "Your_Web_App.apk"), True)    'Copy Generated Apk that Passed Test from Windows Temp to User Selected Output Folder
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(TextBox3.Text, "Your_Web_App.apk")) Then
            convert.cancel.Text = "Finish!"
            convert.cancel.Enabled = True
            convert.cancel.Focus()
            convert.Label1.Text = "APK Generated Successfully!"
        Else
            MsgBox("Unexpected Error,Try Again!", , "Failed!")  'If Test Failed then Apk is not In Temp Directory
            convert.Close()

        End If

        Button4.Enabled = True
        ' File.Delete does not throw for a file that is not there.
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "data.apk"))   'Delete Files From WindowsTemp
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "sign.cmd"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "compile.cmd"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "signapk.jar"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "testkey.pk8"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "testkey.x509.pem"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "7za.exe"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "Learn_C.signed.apk"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "apkb.cmd"))

        ' Stops the timer so the copy and clean-up run only once per build.
        timercopy.Enabled = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Polls once a second; Timer2 takes over only after the file exists, since it may still be
        ' in the middle of being written.
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(IO.Path.GetTempPath, "Learn_C.signed.apk")) Then
            Timer2.Enabled = True
            Timer1.Stop()

        Else
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim filename As String = IO.Path.Combine(IO.Path.GetTempPath, "Learn_C.signed.apk")
        Try
            ' Opening with FileShare.None fails with an IOException while any other process still
            ' has the file open, so success here means the writer has released the signed APK and
            ' it can be copied whole.
            Dim fs = IO.File.Open(filename, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            fs.Close()
            fs.Dispose()
            fs = Nothing
            timercopy.Start()
            Timer2.Enabled = False
            convert.Timer1.Enabled = False
            convert.Timer2.Enabled = False
            convert.Timer3.Enabled = False
            convert.Timer4.Enabled = False
            convert.Label1.Text = "Finalising..."
            convert.ProgressBar1.Value = 100
            Timer2.Stop()

        Catch ex As IO.IOException
            Timer2.Enabled = False
            ' Disabling and restarting resets the 1000 ms countdown, so the lock check is retried
            ' a full second later, with no limit on the number of retries.
            Timer2.Start()
        Catch ex As Exception
            Timer2.Enabled = False
            Timer2.Start()
        End Try

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

    End Sub

    Private manifest As String

    Private Sub start_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles start.Tick
        convert.Show()
        ' apktool writes apktool.yml last, so until it is there the decode started in html2apk_Load
        ' still reads data.apk and writes data/; start ticks again 100 ms later.
        If Not File.Exists(IO.Path.Combine(IO.Path.GetTempPath, "data/apktool.yml")) Then Return
        ' The manifest as decoded is kept, so that each build replaces YourAppName with its own
        ' title, which TextBox2 limits to 25 characters and which is escaped for the XML.
        If manifest Is Nothing Then manifest = My.Computer.FileSystem.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath, "data/AndroidManifest.xml"))
        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "data/AndroidManifest.xml"), manifest.Replace("YourAppName", Security.SecurityElement.Escape(TextBox2.Text)), False)    'Write Rename Application Name
        ' data_Tick waits for data.apk to appear again and Timer1 for Learn_C.signed.apk, so old
        ' copies are removed first; a leftover would pass those checks at once.
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "data.apk"))
        File.Delete(IO.Path.Combine(IO.Path.GetTempPath, "Learn_C.signed.apk"))

        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "apkb.cmd"), My.Resources.apkb, False)       'Write Resource in Windows Temp
        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "compile.cmd"), My.Resources.compile, False) 'Write Resource in Windows Temp
        My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "sign.cmd"), My.Resources.Sign, False)       'Write Resource in Windows Temp
        My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "signapk.jar"), My.Resources.signapk, False)      'Write Resource in Windows Temp
        My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "testkey.pk8"), My.Resources.testkey, False)      'Write Resource in Windows Temp
        My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "testkey.x509.pem"), My.Resources.testkey_x509, False)     'Write Resource in Windows Temp
        ' timercopy_Tick deletes 7za.exe after each build, and compile.cmd needs it.
        My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "7za.exe"), My.Resources._7za, False)

        ' Shell does not wait, so apkb.cmd runs alongside the folder and icon steps below.
        Shell(IO.Path.Combine(IO.Path.GetTempPath, "apkb.cmd"), AppWinStyle.Hide)

        Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "assets"))

        Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "res"))
        Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-hdpi"))
        Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-ldpi"))
        Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-mdpi"))
        Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-xhdpi"))

        ' Empty means no icon was picked or the picker was cancelled before any choice; the same
        ' image is copied into all four density folders without resizing.
        If PictureBox2.ImageLocation = "" Then
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-hdpi/ic_launcher.png"), My.Resources.appicon, True)  'Write Resource Image as Default App Logo
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-ldpi/ic_launcher.png"), My.Resources.appicon, True)
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-mdpi/ic_launcher.png"), My.Resources.appicon, True)
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-xhdpi/ic_launcher.png"), My.Resources.appicon, True)
        Else
            My.Computer.FileSystem.CopyFile(PictureBox2.ImageLocation, IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-hdpi/ic_launcher.png"), True)   'Write User Selected Image as Default App Logo
            My.Computer.FileSystem.CopyFile(PictureBox2.ImageLocation, IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-ldpi/ic_launcher.png"), True)
            My.Computer.FileSystem.CopyFile(PictureBox2.ImageLocation, IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-mdpi/ic_launcher.png"), True)
            My.Computer.FileSystem.CopyFile(PictureBox2.ImageLocation, IO.Path.Combine(IO.Path.GetTempPath, "res/drawable-xhdpi/ic_launcher.png"), True)

        End If

        If local.Checked Then
            ' Copies the folder's contents, not the folder itself, into assets, overwriting files
            ' with the same name.
            My.Computer.FileSystem.CopyDirectory(TextBox1.Text, IO.Path.Combine(IO.Path.GetTempPath, "assets"), True)   'Copy User Selected Web Directory into Windows Temp
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/dafaultpage.html"), My.Resources.defaultpage, True)    'Write Resource in Windows Temp

            ' With Index.html chosen nothing is written here, so the site's own index.html is the
            ' start page; otherwise the redirect page takes the place of the site's index.html.
            If RadioButton2.Checked Then
                My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Resources.indexphp, False) 'Write Resource in Windows Temp
            ElseIf RadioButton3.Checked Then
                My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Resources.indexhtm, False)    'Write Resource in Windows Temp
            End If

        ElseIf http.Checked Then
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Resources.index, True)    'Write Resource in Windows Temp
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Computer.FileSystem.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html")).Replace("userlink", TextBox1.Text), False)  'Write User URL to Index.html in Windows Temp

        Else
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Resources.index, True)    'Write Resource in Windows Temp
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Computer.FileSystem.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html")).Replace("userlink", TextBox1.Text), False)  'Write User URL to Index.html in Windows Temp
            ' Only the scheme before the URL changes; a URL typed with https:// keeps its own.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html"), My.Computer.FileSystem.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath, "assets/index.html")).Replace("http://" & TextBox1.Text, If(TextBox1.Text.StartsWith("https://"), "", "https://") & TextBox1.Text), False) 'Load Index.html & Change From HTTP TO HTTPS
        End If

        data.Enabled = True
        start.Stop()
    End Sub

    Private Sub compile_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compile.Tick
        ' Runs 2000 ms after data.apk appears; Timer1 then waits for the signed APK.
        Shell(IO.Path.Combine(IO.Path.GetTempPath, "compile.cmd"), AppWinStyle.Hide)
        Timer1.Enabled = True
        start.Enabled = False
        start.Stop()
        compile.Stop()
    End Sub

    Private Sub data_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles data.Tick
        ' move.cmd is run again on every tick, every 1500 ms, until data.apk exists; only then
        ' does compile take over.
        Shell(IO.Path.Combine(IO.Path.GetTempPath, "move.cmd"), AppWinStyle.Hide)
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(IO.Path.GetTempPath, "data.apk")) Then
            compile.Enabled = True
            data.Enabled = False
        Else
            data.Enabled = True
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        about.Show()    'Show Info About Software
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Process.Start("https://updates.website2apk.example/")  'Visit Web Page Link for Updates

    End Sub

    ''' <summary>
    ''' Both buttons raise CheckedChanged when the choice switches, and neither handler tests
    ''' Checked, so each also runs when its own button is cleared.
    ''' </summary>
    Private Sub web_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles web.CheckedChanged    'If Web URL Radiobutton is Choosen
        Button1.Enabled = False
        Label1.Text = "URL: "   'Rename The Label Accordingly
        TextBox1.ReadOnly = False   'User Can Enter URL From Where TO Convert
        ' Clears the field so a folder path is not kept as a URL, or the reverse.
        TextBox1.Text = ""
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        RadioButton3.Enabled = False
        Label4.Enabled = False
        GroupBox2.Visible = True
        TextBox1.TabStop = True
        If TextBox2.Text = "" Then
            TextBox2.Focus()    'Focus Text Box for The End User
        Else
            TextBox1.Focus()
        End If

        TextBox1.TabStop = True

    End Sub

    Private Sub local_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles local.CheckedChanged
        Button1.Enabled = True
        Label1.Text = "Directory of Local Website:"
        TextBox1.Text = ""
        RadioButton1.Enabled = True
        RadioButton2.Enabled = True
        RadioButton3.Enabled = True
        Label4.Enabled = True
        GroupBox2.Visible = False
        Button1.Focus()
        TextBox1.TabStop = False
        Button1.Text = "Choose Folder."
        TextBox1.ReadOnly = True
        TextBox1.TabStop = False
        If TextBox2.Text = "" Then
            TextBox2.Focus()    'Focus Text Box for The End User
        Else
            Button1.Focus()
        End If
    End Sub
End Class
