''' <summary>
''' Tests that options entered in the settings form reach the settings store and Form1, and that
''' stored values come back into both. Every test runs on the shared UI thread and works on the
''' single default instances in My.Forms, so state carries from one test to the next. Tests that
''' plant values restore them in Finally, and some set My.Forms.settings to Nothing so the next
''' access creates a new options form. Unreadable values are checked through CloseMessages, which
''' counts and closes the message boxes raised.
''' </summary>
<Collection("UI")>
Public Class SettingsTests
    Private ReadOnly ui As UiThread

    Public Sub New(ByVal ui As UiThread)
        Me.ui = ui
    End Sub

    <Fact>
    Public Sub ApplyStoresTheOptionsAndFormReadsThemBack()
        ui.Run(Sub()
                   With My.Forms.settings
                       .Show()
                       .ftp_host.Text = "a.de"
                       .ftp_user.Text = "benutzer"
                       .ftp_pass.Text = "geheim"
                       .ftp_dir.Text = "bilder"
                       .ftp_url.Text = "http://www.example.org/bilder"
                       ' The format is picked by a radio button; Form1 then reports "GIF".
                       .pic_format_gif.Checked = True
                       .pic_filename.Text = "bild_[time]"
                       .general_opa.Value = 55
                       .as_waittime.Value = 30000
                       .ih_usebbcode.Checked = True
                       .Button1.PerformClick()
                       .Close()
                   End With
                   With My.Forms.Form1
                       Assert.Equal("ftp://a.de/", .ftp_host)
                       Assert.Equal("benutzer", .ftp_user)
                       Assert.Equal("geheim", .ftp_pass)
                       Assert.Equal("bilder/", .ftp_dir)
                       Assert.Equal("http://www.example.org/bilder/", .ftp_url)
                       Assert.Equal("GIF", .pic_format)
                       Assert.Equal("bild_[time]", .pic_filename)
                       Assert.Equal(55.0, .general_opa)
                       ' general_opa is a percentage, so 55 gives an Opacity of 0.55, compared to
                       ' two decimals.
                       Assert.Equal(0.55, .Opacity, 2)
                       Assert.Equal(30000, .as_waittime)
                       Assert.True(.ih_usebbcode)
                   End With
                   ' Showing the form again must load the stored values back into its controls.
                   My.Forms.settings.Show()
                   Assert.Equal(30000D, My.Forms.settings.as_waittime.Value)
                   Assert.True(My.Forms.settings.pic_format_gif.Checked)
                   'Ein leerer Host bleibt leer
                   My.Forms.settings.ftp_host.Text = ""
                   My.Forms.settings.Button1.PerformClick()
                   Assert.Equal("", My.Forms.Form1.ftp_host)
                   My.Forms.settings.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsShowAndKeepTheStoredImageHosterChoices()
        ui.Run(Sub()
                   Try
                       SaveSetting("SimpleShot", "Einstellungen", "ih_autoup", "True")
                       SaveSetting("SimpleShot", "Einstellungen", "ih_usebbcode", "True")
                       ReadSettings()
                       ' Drops the default instance so the next access builds a new options form,
                       ' which must show the values just stored.
                       My.Forms.settings = Nothing
                       My.Forms.settings.Show()
                       Assert.True(My.Forms.settings.ih_autoup.Checked)
                       Assert.True(My.Forms.settings.ih_usebbcode.Checked)
                       ' Applying must write both choices back unchanged.
                       My.Forms.settings.Button1.PerformClick()
                       Assert.True(CBool(GetSetting("SimpleShot", "Einstellungen", "ih_autoup")))
                       Assert.True(CBool(GetSetting("SimpleShot", "Einstellungen", "ih_usebbcode")))
                   Finally
                       My.Forms.settings.Close()
                       ' Restores ih_autoup, and ReadSettings brings Form1 back in line with the
                       ' store.
                       SaveSetting("SimpleShot", "Einstellungen", "ih_autoup", "False")
                       ReadSettings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub WithNothingStoredACaptureLandsInTheHomeFolder()
        ui.Run(Sub()
                   ' DeleteSetting throws for an absent section, hence the check; afterwards every
                   ' key falls back to its default.
                   If GetAllSettings("SimpleShot", "Einstellungen") IsNot Nothing Then DeleteSetting("SimpleShot")
                   ReadSettings()
                   My.Forms.Form1.ScreenNow()
                   Dim pfad As String = My.Forms.Form1.LastScreenPath
                   ' The default folder is MyDocuments, which the test expects to be HOME on this
                   ' platform.
                   Assert.Equal(Environment.GetEnvironmentVariable("HOME"), Path.GetDirectoryName(pfad))
                   ' The default pattern "SimpleShot_[time]" with "yyyy-MM-dd_HH-mm-ss" and PNG
                   ' gives a name of exactly this shape.
                   Assert.Matches("^SimpleShot_\d{4}-\d\d-\d\d_\d\d-\d\d-\d\d\.png$", Path.GetFileName(pfad))
                   Assert.True(File.Exists(pfad))
                   ' The default general_opa of 40 gives an opacity of 0.4.
                   Assert.Equal(0.4, My.Forms.Form1.Opacity, 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnreadableSettingsAreReportedOnceAndTheProgramGoesOn()
        ' loadSettings_Tick is not public, so it is fetched by reflection and called like a timer
        ' event.
        Dim laden As Reflection.MethodInfo = GetType(Form1).GetMethod("loadSettings_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            ' Plants a general_opa that CDbl cannot convert, so ReadSettings throws.
            ui.Run(Sub() SaveSetting("SimpleShot", "Einstellungen", "general_opa", "viel"))
            ' Exactly one message box must appear and the call must end normally, so the error is
            ' reported instead of passed on.
            Assert.Equal(1, ui.CloseMessages(Sub() laden.Invoke(My.Forms.Form1, New Object() {Nothing, EventArgs.Empty})))
            'Auch das Schließen der Optionen liest die Einstellungen
            ui.Run(Sub() My.Forms.settings.Show())
            Assert.Equal(1, ui.CloseMessages(Sub() My.Forms.settings.Close()))
        Finally
            ui.Run(Sub()
                       ' Restores the default 40 and rereads it so later tests start from valid
                       ' values.
                       SaveSetting("SimpleShot", "Einstellungen", "general_opa", "40")
                       ReadSettings()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub FileNamePickWritesBothTextsIntoTheOptions()
        ui.Run(Sub()
                   ' filenamepick must take the settings form's current text when it loads.
                   My.Forms.settings.pic_filename.Text = "alt_[time]"
                   My.Forms.filenamepick.Show()
                   Assert.Equal("alt_[time]", My.Forms.filenamepick.pic_filename.Text)
                   My.Forms.filenamepick.pic_filename.Text = "neu_[time]"
                   My.Forms.filenamepick.pic_dateformat.Text = "HH-mm-ss"
                   My.Forms.filenamepick.Button1.PerformClick()
                   Assert.Equal("neu_[time]", My.Forms.settings.pic_filename.Text)
                   Assert.Equal("HH-mm-ss", My.Forms.settings.pic_dateformat.Text)
               End Sub)
    End Sub
End Class
