''' <summary>
''' Edits the program's settings by copying values kept as public members of Form1 into this
''' window's controls, then passing them back when the user saves. Loading calls RefreshSettings,
''' which fills the controls from Form1 and falls back to BMP for an unrecognised picture format.
''' The save button normalises the FTP fields, calls SaveSettings and then Form1.ForceRefresh;
''' closing the window calls ForceRefresh again. The colour picker and opacity slider change Form1
''' immediately rather than on save. Click handlers on the three upload and clipboard check boxes
''' leave at most one of them checked.
''' </summary>
Public Class settings
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Copies the wait time straight into Form1's timer interval.
        Form1.Timer1.Interval = as_waittime.Value

    End Sub

    Private Sub settings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, saved or not, so Form1 refreshes even when the user closes without
        ' saving.
        Form1.ForceRefresh()
    End Sub


    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RefreshSettings()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        filenamepick.ShowDialog()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Opens at blue. The colour only applies on OK, and it changes Form1's background at once,
        ' before any save.
        Dim showForm As New ColorDialog
        With showForm
            .Color = Color.Blue
            .FullOpen = True
            .AnyColor = True
            .SolidColorOnly = True
        End With
        If showForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox1.BackColor = showForm.Color
            Form1.BackColor = showForm.Color
            ' Stored as "R,G,B" text, for example "0,0,255" for pure blue, which is the comma
            ' format that RefreshSettings splits back apart.
            general_color.Text = showForm.Color.R.ToString + "," + showForm.Color.G.ToString + "," + showForm.Color.B.ToString
        End If


    End Sub
    Public Sub RefreshSettings()
        ' Any exception aborts the remaining assignments and only shows its message, so an early
        ' failure such as an out-of-range interval leaves the later controls unfilled.
        Try
            as_waittime.Value = Form1.Timer1.Interval
            ftp_host.Text = Form1.ftp_host
            ftp_user.Text = Form1.ftp_user
            ftp_pass.Text = Form1.ftp_pass
            ftp_dir.Text = Form1.ftp_dir
            ftp_url.Text = Form1.ftp_url

            ftp_copyafterup.Checked = Form1.ftp_copyafterup
            pic_dir.Text = Form1.pic_dir
            ' Any format other than JPG, PNG or GIF, including an empty one, is shown as BMP.
            If Form1.pic_format = "JPG" Then
                pic_format_jpg.Checked = True
                pic_format_temp.Text = "JPG"
            ElseIf Form1.pic_format = "PNG" Then
                pic_format_png.Checked = True
                pic_format_temp.Text = "PNG"
            ElseIf Form1.pic_format = "GIF" Then
                pic_format_gif.Checked = True
                pic_format_temp.Text = "GIF"
            Else
                pic_format_bmp.Checked = True
                pic_format_temp.Text = "BMP"
            End If
            If Form1.pic_copy2clipboard = True Then
                pic_copy2clipboard.Checked = True
            Else
                pic_copy2clipboard.Checked = False
            End If
            pic_filename.Text = Form1.pic_filename
            pic_dateformat.Text = Form1.pic_dateformat
            pic_showtime.Checked = Form1.pic_showtime

            general_autoup.Checked = Form1.general_autoup
            ' If Form1 holds False here, the handler on ih_copyafterup shows its message and
            ' forces the box back to True.
            ih_copyafterup.Checked = Form1.ih_copyafterup
            ' Setting Checked in code does not raise the Click handlers, so loading both
            ' auto-upload flags as True is not reconciled here.
            ih_autoup.Checked = Form1.ih_autoup
            ih_usebbcode.Checked = Form1.ih_usebbcode
            general_opa.Value = CInt(Form1.general_opa)
            general_color.Text = Form1.general_color
            Dim mycol() As String = Form1.general_color.Split(",")
            ' Needs at least three integer parts. "12,34" throws on mycol(2), and that exception
            ' is reported by the Catch.
            PictureBox1.BackColor = Color.FromArgb(CInt(mycol(0)), CInt(mycol(1)), CInt(mycol(2)))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub general_opa_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles general_opa.Scroll
        ' The slider value is read as a percentage, for example 75 gives an opacity of 0.75. It
        ' applies live, before saving.
        Form1.Opacity = general_opa.Value / 100

    End Sub
    Private Sub pic_format_png_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_format_png.CheckedChanged
        ' Keeps pic_format_temp holding the same format names that RefreshSettings maps back to
        ' the radio buttons.
        pic_format_temp.Text = "PNG"
    End Sub

    Private Sub pic_format_jpg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_format_jpg.CheckedChanged
        pic_format_temp.Text = "JPG"
    End Sub

    Private Sub pic_format_gif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_format_gif.CheckedChanged
        pic_format_temp.Text = "GIF"
    End Sub

    Private Sub pic_format_bmp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_format_bmp.CheckedChanged
        pic_format_temp.Text = "BMP"
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        ' On Error Resume Next: when Substring(-1) throws in an If's condition for an empty field,
        ' its Then part still runs, so an empty directory or URL becomes "/". An empty host stays empty.
        If ftp_host.Text <> "" AndAlso ftp_host.Text.Substring(ftp_host.Text.Length - 1) <> "/" Then ftp_host.Text += "/"
        If ftp_dir.Text.Substring(ftp_dir.Text.Length - 1) <> "/" Then ftp_dir.Text += "/"
        If ftp_url.Text.Substring(ftp_url.Text.Length - 1) <> "/" Then ftp_url.Text += "/"
        If ftp_host.Text <> "" AndAlso Not ftp_host.Text.StartsWith("ftp://") Then ftp_host.Text = "ftp://" + ftp_host.Text

        ' Normalising happens first so that the saved values carry the slashes. Because errors
        ' resume here too, a failure inside SaveSettings does not stop ForceRefresh.
        SaveSettings()
        Form1.ForceRefresh()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim folderForm As New FolderBrowserDialog
        With folderForm
            .RootFolder = Environment.SpecialFolder.Desktop
            .SelectedPath = pic_dir.Text
            .Description = "Wo sollen die Bilder gespeichert werden?"
        End With

        ' pic_dir only changes on OK, and the dialog opens on the current folder.
        If folderForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pic_dir.Text = folderForm.SelectedPath
        End If
    End Sub

    Private Sub ih_autoup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Turning image-host auto-upload on stops Form1's timer, disables and blanks its menu
        ' item, and switches FTP auto-upload off. Turning it off only re-enables the menu item;
        ' the timer stays stopped.
        If ih_autoup.Checked = True Then
            Form1.EnableAutoScreenUploadToolStripMenuItem.Enabled = False
            Form1.Timer1.Enabled = False
            Form1.EnableAutoScreenUploadToolStripMenuItem.Text = "-"
            If general_autoup.Checked = True Then
                general_autoup.Checked = False
                MsgBox("Autoupload für FTP deaktiviert." & vbCrLf & "(Entweder ImageHoster oder FTP, beides ist nicht möglich)")
            End If
        Else
            Form1.EnableAutoScreenUploadToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub general_autoup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If general_autoup.Checked = True Then
            If ih_autoup.Checked = True Then
                ih_autoup.Checked = False
                MsgBox("Autoupload für ImageHosting deaktiviert." & vbCrLf & "(Entweder ImageHoster oder FTP, beides ist nicht möglich)")
            End If
        End If
    End Sub

    Private Sub ih_copyafterup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ih_copyafterup.CheckedChanged
        If ih_copyafterup.Checked = False Then
            MsgBox("Das deaktivieren dieser Funktion ist nicht möglich, da es (momentan) die einzige Möglichkeit ist die URL zum Bild zu erhalten")
            ' Setting True raises this handler again, but with Checked True, so it does not loop.
            ih_copyafterup.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Resolves conflicts by priority: FTP auto-upload first, then copy-to-clipboard, then
    ''' image-host auto-upload. With all three checked only general_autoup remains; with clipboard
    ''' and image-host both checked only the clipboard remains.
    ''' </summary>
    Public Sub OnlyOneChecked()
        If general_autoup.Checked = True Then
            pic_copy2clipboard.Checked = False
            ih_autoup.Checked = False
        ElseIf pic_copy2clipboard.Checked = True Then
            ih_autoup.Checked = False
            general_autoup.Checked = False
        Else
            pic_copy2clipboard.Checked = False
            general_autoup.Checked = False
        End If
    End Sub

    Private Sub general_autoup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles general_autoup.Click
        ' A user click has already toggled Checked, so True means the box was just ticked and the
        ' other two boxes are cleared.
        If general_autoup.Checked = True Then
            pic_copy2clipboard.Checked = False
            ih_autoup.Checked = False
        Else
            general_autoup.Checked = False
        End If
        OnlyOneChecked()

    End Sub

    Private Sub ih_autoup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ih_autoup.Click
        ' Same pattern as general_autoup_Click: ticking this box clears the other two, and
        ' OnlyOneChecked then enforces the priority.
        If ih_autoup.Checked = True Then
            pic_copy2clipboard.Checked = False
            general_autoup.Checked = False
        Else
            ih_autoup.Checked = False
        End If
        OnlyOneChecked()
    End Sub

    Private Sub pic_copy2clipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_copy2clipboard.Click
        ' Ticking clipboard copy clears both auto-upload boxes.
        If pic_copy2clipboard.Checked = True Then
            ih_autoup.Checked = False
            general_autoup.Checked = False
        Else
            pic_copy2clipboard.Checked = False
        End If
        OnlyOneChecked()
    End Sub

End Class
