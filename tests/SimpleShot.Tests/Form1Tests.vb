Imports System.Drawing.Imaging
Imports System.Reflection

''' <summary>
''' Belongs to the "UI" collection, so xUnit injects the shared UiThread fixture and does not run
''' these tests in parallel with the other classes that use the same forms.
''' </summary>
<Collection("UI")>
Public Class Form1Tests
    Private ReadOnly ui As UiThread

    Public Sub New(ByVal ui As UiThread)
        Me.ui = ui
    End Sub

    <Fact>
    Public Sub ScreenshotIsSavedInTheChosenFormat()
        ' Maps each pic_format key to the GDI+ format whose Guid the saved file must report.
        Dim formate As New Dictionary(Of String, ImageFormat) From {
            {"PNG", ImageFormat.Png}, {"JPG", ImageFormat.Jpeg}, {"GIF", ImageFormat.Gif}, {"BMP", ImageFormat.Bmp}}
        For Each format As KeyValuePair(Of String, ImageFormat) In formate
            ui.Run(Sub()
                       With My.Forms.Form1
                           .pic_dir = ui.Temp
                           .pic_filename = "shot_[time]"
                           .pic_dateformat = "yyyyMMdd_HHmmss"
                           .pic_format = format.Key
                           .Size = New Size(120, 90)
                           ' Taken before the capture; with the fixed-width yyyyMMdd_HHmmss
                           ' format, a saved name that sorts at or after it was not stamped
                           ' earlier.
                           Dim vorher As String = DateTime.Now.ToString(.pic_dateformat)
                           .ScreenNow()
                           Dim name As String = IO.Path.GetFileName(.LastScreenPath)
                           ' The extension is the format key in lowercase, e.g. "JPG" gives .jpg.
                           Assert.Matches("^shot_\d{8}_\d{6}\." & format.Key.ToLower() & "$", name)
                           Assert.True(String.Compare(name, "shot_" & vorher) >= 0)
                           Using bild As Image = Image.FromFile(.LastScreenPath)
                               Assert.Equal(format.Value.Guid, bild.RawFormat.Guid)
                               ' The saved image takes the frame's 120 by 90 size.
                               Assert.Equal(New Size(120, 90), bild.Size)
                           End Using
                       End With
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub SizeItemsResizeTheFrameWithTheGripInItsCorner()
        ui.Run(Sub()
                   With My.Forms.Form1
                       ' Checks the frame size and that PictureBox1 sits 17 pixels in from the
                       ' bottom-right corner, e.g. at (623, 463) for 640 by 480.
                       Dim groesse = Sub(w As Integer, h As Integer)
                                         Assert.Equal(New Size(w, h), .Size)
                                         Assert.Equal(New Point(w - 17, h - 17), .PictureBox1.Location)
                                     End Sub
                       .ToolStripMenuItem2.PerformClick()
                       groesse(640, 480)
                       .ToolStripMenuItem3.PerformClick()
                       groesse(320, 240)
                       .DesktopToolStripMenuItem.PerformClick()
                       ' The desktop item makes the frame as large as the primary screen.
                       Assert.Equal(Screen.PrimaryScreen.Bounds.Size, .Size)
                       My.Forms.usersize.Show()
                       ' usersize opens with Form1's current width; its OK button then applies 500
                       ' by 300 and moves the grip.
                       Assert.Equal(CDec(.Width), My.Forms.usersize.NumericUpDown1.Value)
                       My.Forms.usersize.NumericUpDown1.Value = 500
                       My.Forms.usersize.NumericUpDown2.Value = 300
                       My.Forms.usersize.Button1.PerformClick()
                       groesse(500, 300)
                       Dim ort As Point = .Location
                       ' OnKeyDown is protected, so it is called through reflection to send the
                       ' Right arrow key, which must move the frame one pixel to the right.
                       GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(My.Forms.Form1, New Object() {New KeyEventArgs(Keys.Right)})
                       Assert.Equal(New Point(ort.X + 1, ort.Y), .Location)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub DateTimeStripFollowsTheFrameAndShowsTheTime()
        ui.Run(Sub()
                   With My.Forms.Form1
                       .pic_showtime = True
                       .Location = New Point(33, 44)
                       ' With pic_showtime on, moving Form1 moves datetimeform to Form1's left
                       ' edge and 14 pixels above its bottom, here y = 44 + Height - 14.
                       Assert.Equal(New Point(33, 44 + .Height - 14), My.Forms.datetimeform.Location)
                       .pic_showtime = False
                   End With
                   My.Forms.datetimeform.Show()
               End Sub)
        'Der Timer muss die Anzeige laufend erneuern
        Threading.Thread.Sleep(3000)
        ui.Run(Sub()
                   Dim angezeigt As DateTime = DateTime.Parse(My.Forms.datetimeform.Label1.Text)
                   ' The label is parsed with the same current culture it was written in; after
                   ' the 3 s wait it may be at most 2.5 s old, which only holds if the timer kept
                   ' updating it.
                   Assert.InRange((DateTime.Now - angezeigt).TotalSeconds, 0, 2.5)
                   My.Forms.datetimeform.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoModeRunsTimer1AtTheStoredInterval()
        ui.Run(Sub()
                   ' Writes 45 s straight into the settings store and rereads it, so the interval
                   ' comes from ReadSettings and not from the options form.
                   SaveSetting("SimpleShot", "Einstellungen", "as_waittime", "45000")
                   ReadSettings()
                   With My.Forms.Form1
                       ' Each click toggles auto mode: first on, with Timer1 running and the item
                       ' offering to deactivate, then off again.
                       .EnableAutoScreenUploadToolStripMenuItem.PerformClick()
                       Assert.True(.Timer1.Enabled)
                       Assert.Equal(45000, .Timer1.Interval)
                       Assert.Equal("Auto-Mode deaktivieren", .EnableAutoScreenUploadToolStripMenuItem.Text)
                       .EnableAutoScreenUploadToolStripMenuItem.PerformClick()
                       Assert.False(.Timer1.Enabled)
                       Assert.Equal("Auto-Mode aktivieren", .EnableAutoScreenUploadToolStripMenuItem.Text)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsProductAndVersion()
        ui.Run(Sub()
                   Dim box As AboutBox1 = My.Forms.AboutBox1
                   box.Show()
                   Assert.Equal("SimpleShot", box.Label1.Text)
                   Assert.Equal("Version 1.0.0.0", box.Label2.Text)
                   box.Button1.PerformClick()
                   ' Closing a form shown with Show disposes it.
                   Assert.True(box.IsDisposed)
               End Sub)
    End Sub
End Class
