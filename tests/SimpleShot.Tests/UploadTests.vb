Imports System.Reflection

''' <summary>
''' Shares the UI thread, its temp folder and the forms with the other "UI" test classes.
''' </summary>
<Collection("UI")>
Public Class UploadTests
    Private ReadOnly ui As UiThread

    Public Sub New(ByVal ui As UiThread)
        Me.ui = ui
    End Sub

    'Ein Bild aufnehmen wie per Doppelklick; die Aktion danach bestimmt setup
    Private Function Capture(ByVal setup As Action(Of Form1)) As String
        Dim pfad As String = Nothing
        ui.Run(Sub()
                   With My.Forms.Form1
                       ' A small 60 by 40 PNG in the temp folder, named down to the millisecond so
                       ' captures in one test get distinct names; both auto-uploads start off so
                       ' only setup turns one on.
                       .pic_dir = ui.Temp
                       .pic_filename = "up_[time]"
                       .pic_dateformat = "HHmmssfff"
                       .pic_format = "PNG"
                       .Size = New Size(60, 40)
                       .general_autoup = False
                       .ih_autoup = False
                       setup(My.Forms.Form1)
                       .ScreenNow()
                       ' Switched off right after the capture so they do not carry into later
                       ' captures.
                       .general_autoup = False
                       .ih_autoup = False
                       pfad = .LastScreenPath
                   End With
               End Sub)
        Return pfad
    End Function

    <Fact>
    Public Sub ProgramStartsAndPostsItsVersion()
        Using site As Server = Server.ShotSite(ui.ShotSitePort, Path.Combine(ui.Temp, "site"), "1.0.0.0")
            Using programm As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SimpleShot.exe") & """") With {.UseShellExecute = False})
                Try
                    ' Waits up to 30 s for ShotSite's log line for an "OK" answer and shows the
                    ' server output on failure.
                    Assert.True(ui.WaitFor(Function() site.Output.Contains("version=1.0.0.0 -> OK"), 30), site.Output)
                    ' The program must still be running after the OK answer.
                    Assert.False(programm.HasExited)
                Finally
                    ' Killed in Finally so a failed assertion leaves no program running.
                    programm.Kill()
                End Try
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CaptureIsUploadedToTheFtpServer()
        Dim port As Integer = Server.FreePort()
        Dim ordner As String = Path.Combine(ui.Temp, "ftp")
        ' The FTP root gets a bilder folder, matching ftp_dir, because the upload is written into
        ' it.
        Directory.CreateDirectory(Path.Combine(ordner, "bilder"))
        Using ftp As Server = Server.Ftp(port, ordner)
            Dim pfad As String = Capture(Sub(f)
                                             ' The host is given in the normalized form the
                                             ' options produce: scheme, address, port and trailing
                                             ' slash.
                                             f.ftp_host = "ftp://127.0.0.1:" & port & "/"
                                             f.ftp_dir = "bilder/"
                                             f.ftp_user = "simpleshot"
                                             f.ftp_pass = "geheim"
                                             f.ftp_url = "http://www.example.org/bilder/"
                                             f.ftp_copyafterup = True
                                             f.general_autoup = True
                                         End Sub)
            Dim name As String = Path.GetFileName(pfad)
            ' Success shows as ftp_url plus file name on the clipboard; the bytes on the server
            ' must then equal the local file.
            Assert.True(ui.WaitFor(Function() Clipboard.GetText() = "http://www.example.org/bilder/" & name), ftp.Output)
            Assert.Equal(File.ReadAllBytes(pfad), File.ReadAllBytes(Path.Combine(ordner, "bilder", name)))
        End Using
    End Sub

    <Fact>
    Public Sub CaptureIsUploadedToTheImageHost()
        ' First checks MD5StringHash against the well-known MD5 of "abc".
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", MD5StringHash("abc"))
        Dim ordner As String = Path.Combine(ui.Temp, "site")
        Using site As Server = Server.ShotSite(ui.ShotSitePort, ordner, "1.0.0.0")
            For Each bbcode As Boolean In {False, True}
                Dim pfad As String = Capture(Sub(f)
                                                 f.ih_autoup = True
                                                 f.ih_copyafterup = True
                                                 f.ih_usebbcode = bbcode
                                             End Sub)
                ' The image host stores the picture under the MD5 of the full local path plus
                ' .png.
                Dim name As String = MD5StringHash(pfad) & ".png"
                Assert.Matches("^[0-9a-f]{32}\.png$", name)
                Dim adresse As String = "http://img.shotsite.example/" & name
                ' With ih_usebbcode the clipboard text is wrapped in IMG tags.
                If bbcode Then adresse = "[IMG]" & adresse & "[/IMG]"
                Assert.True(ui.WaitFor(Function() Clipboard.GetText() = adresse), site.Output)
                ' ShotSite wrote the upload into ordner, so its bytes must match the capture.
                Assert.Equal(File.ReadAllBytes(pfad), File.ReadAllBytes(Path.Combine(ordner, name)))
            Next
        End Using
        'Server nicht erreichbar: eine Meldung statt eines Absturzes, und das Bild bleibt frei
        Dim bild As String = Capture(Sub(f) f.ih_autoup = False)
        ' With ShotSite disposed nothing answers on the proxy port, so Up2IH must return something
        ' other than "OK" and show one message.
        Assert.Equal(1, ui.CloseMessages(Sub() Assert.NotEqual("OK", My.Forms.Form1.Up2IH())))
        ' Opening with FileShare.None fails while the program still holds the file, so this proves
        ' the failed upload released it.
        Using New FileStream(bild, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheckKeepsOrDisablesTheUploadTabs()
        ' OnLoad is protected; invoking it reruns Form1's start-up, including the version check
        ' against ShotSite.
        Dim laden As MethodInfo = GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using site As Server = Server.ShotSite(ui.ShotSitePort, Path.Combine(ui.Temp, "site"), "1.0.0.0")
            ui.Run(Sub() laden.Invoke(My.Forms.Form1, New Object() {EventArgs.Empty}))
            Assert.True(ui.WaitFor(Function() site.Output.Contains("-> OK")), site.Output)
            ' The short sleep gives the UI thread time to act on the answer before the tabs are
            ' counted.
            Threading.Thread.Sleep(500)
            ' After an "OK" answer the options keep all 5 tabs.
            ui.Run(Sub() Assert.Equal(5, My.Forms.settings.TabControl1.TabPages.Count))
        End Using
        'Server nicht erreichbar: die Meldung erscheint, der Test schließt sie
        Try
            ' ShotSite is gone now, so the check fails and shows a message box, which the test
            ' finds and closes itself.
            ui.Run(Sub() laden.Invoke(My.Forms.Form1, New Object() {EventArgs.Empty}))
            Dim meldung As Form = Nothing
            Assert.True(ui.WaitFor(Function()
                                       meldung = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                       Return meldung IsNot Nothing
                                   End Function))
            meldung.Invoke(New MethodInvoker(AddressOf meldung.Close))
            ' After the failed check the settings form drops to 3 tabs and auto-upload is
            ' disabled.
            Assert.True(ui.WaitFor(Function() My.Forms.settings.TabControl1.TabPages.Count = 3))
            ui.Run(Sub()
                       Assert.Equal(New String() {"Datei", "Bild", "AutoShot"}, My.Forms.settings.TabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray())
                       Assert.False(My.Forms.settings.general_autoup.Enabled)
                       SaveSetting("SimpleShot", "Einstellungen", "general_autoup", "True")
                       SaveSetting("SimpleShot", "Einstellungen", "ih_autoup", "True")
                       ' Even stored "True" values must read as off, since ReadSettings combines
                       ' them with ftp_enabled, which the failed check turned off.
                       ReadSettings()
                       Assert.False(My.Forms.Form1.general_autoup)
                       Assert.False(My.Forms.Form1.ih_autoup)
                   End Sub)
        Finally
            ui.Run(Sub()
                       SaveSetting("SimpleShot", "Einstellungen", "general_autoup", "False")
                       SaveSetting("SimpleShot", "Einstellungen", "ih_autoup", "False")
                       ' Turns FTP back on and drops the settings form so later tests get a form
                       ' with all tabs again.
                       My.Forms.Form1.ftp_enabled = True
                       My.Forms.settings = Nothing
                   End Sub)
        End Try
    End Sub
End Class
