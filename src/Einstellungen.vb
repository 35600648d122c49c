''' <summary>
''' Keeps the program's options as strings in the per-user settings store under application
''' "SimpleShot", section "Einstellungen". SaveSettings writes the current values of the settings
''' form's controls there, and ReadSettings reads them back into Form1's fields, converting each to
''' its type and falling back to a default when a key is absent. The two methods share only the key
''' names, so a key spelled differently in one of them always reads back as its default.
''' MD5StringHash gives the lowercase hex MD5 of a string's UTF-8 bytes.
''' </summary>
Module Einstellungen
    'Einstellungen werden mit SaveSetting/GetSetting unter "SimpleShot" gespeichert
    Private Function Lese(ByVal name As String, ByVal standard As String) As String
        Return GetSetting("SimpleShot", "Einstellungen", name, standard)
    End Function

    Private Sub Schreibe(ByVal name As String, ByVal wert As Object)
        ' CStr stores Booleans as "True" or "False" and whole NumericUpDown values as digits,
        ' which ReadSettings parses back with CBool, CDbl and CInt.
        SaveSetting("SimpleShot", "Einstellungen", name, CStr(wert))
    End Sub

    Public Sub ReadSettings()
        With Form1
            .ftp_host = Lese("ftp_host", "")
            .ftp_user = Lese("ftp_user", "")
            .ftp_pass = Lese("ftp_pass", "")
            .ftp_dir = Lese("ftp_dir", "")
            .ftp_url = Lese("ftp_url", "")
            .ftp_copyafterup = CBool(Lese("ftp_copyafterup", "True"))
            .pic_dir = Lese("pic_dir", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
            .pic_format = Lese("pic_format", "PNG")
            .pic_filename = Lese("pic_filename", "SimpleShot_[time]")
            .pic_dateformat = Lese("pic_dateformat", "yyyy-MM-dd_HH-mm-ss")
            .pic_showtime = CBool(Lese("pic_showtime", "False"))
            .pic_copy2clipboard = CBool(Lese("pic_copy2clipboard", "False"))
            ' Auto-upload is read as on only while Form1.ftp_enabled is True, so a stored "True"
            ' is ignored when FTP is disabled; the same holds for ih_autoup below.
            .general_autoup = .ftp_enabled AndAlso CBool(Lese("general_autoup", "False"))
            ' CDbl of a stored text that is not a number, such as "viel", throws
            ' InvalidCastException, so this field and all fields after it keep their old values.
            .general_opa = CDbl(Lese("general_opa", "40"))
            .general_color = Lese("general_color", "0,0,190")
            .as_waittime = CInt(Lese("as_waittime", "15000"))
            ' Timer1 drives auto mode, so the interval is applied here at once; the default 15000
            ' means 15 seconds, and a stored value below 1 would make the Interval setter throw.
            .Timer1.Interval = .as_waittime
            .ih_copyafterup = CBool(Lese("ih_copyafterup", "True"))
            .ih_autoup = .ftp_enabled AndAlso CBool(Lese("ih_autoup", "False"))
            .ih_usebbcode = CBool(Lese("ih_usebbcode", "False"))
        End With
    End Sub

    Public Sub SaveSettings()
        With settings
            Schreibe("ftp_host", .ftp_host.Text)
            Schreibe("ftp_user", .ftp_user.Text)
            Schreibe("ftp_pass", .ftp_pass.Text)
            Schreibe("ftp_dir", .ftp_dir.Text)
            Schreibe("ftp_url", .ftp_url.Text)
            Schreibe("ftp_copyafterup", .ftp_copyafterup.Checked)
            Schreibe("pic_dir", .pic_dir.Text)
            Schreibe("pic_format", .pic_format_temp.Text)
            Schreibe("pic_filename", .pic_filename.Text)
            Schreibe("pic_dateformat", .pic_dateformat.Text)
            Schreibe("pic_showtime", .pic_showtime.Checked)
            Schreibe("pic_copy2clipboard", .pic_copy2clipboard.Checked)
            Schreibe("general_autoup", .general_autoup.Checked)
            Schreibe("general_opa", .general_opa.Value)
            Schreibe("general_color", .general_color.Text)
            Schreibe("as_waittime", .as_waittime.Value)
            Schreibe("ih_copyafterup", .ih_copyafterup.Checked)
            Schreibe("ih_autoup", .ih_autoup.Checked)
            Schreibe("ih_usebbcode", .ih_usebbcode.Checked)
        End With
    End Sub

    Public Function MD5StringHash(ByVal text As String) As String
        Dim hash() As Byte = System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))
        ' BitConverter gives hyphen-separated uppercase pairs; removing the hyphens and
        ' lowercasing leaves 32 hex digits, e.g. "abc" gives 900150983cd24fb0d6963f7d28e17f72.
        Return BitConverter.ToString(hash).Replace("-", "").ToLower()
    End Function
End Module
