Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Public Class Form1
    Public ftp_host As String
    Public ftp_user As String
    Public ftp_pass As String
    Public ftp_dir As String
    Public ftp_url As String
    Public ftp_copyafterup As Boolean = True
    Public pic_dir As String
    Public pic_format As String
    Public pic_filename As String
    Public pic_dateformat As String
    Public pic_showtime As Boolean
    Public general_autoup As Boolean
    Public general_opa As Double = 0.6
    Public general_color As String
    Public as_waittime As Integer
    Public ih_copyafterup As Boolean
    Public ih_autoup As Boolean
    Public ih_usebbcode As Boolean
    Public pic_copy2clipboard As Boolean
    Public ftp_enabled As Boolean = True
    Public LastScreenName As String = ""
    Public LastScreenPath As String = ""
    Public LastScreenExtension As String = ""
    Public timedateiname As String
    Public FensterPos As Point
    Private CurrentPosition As New Point 'A new point global to the class.
    Private MouseButton As New MouseButtons 'A new value for the MouseButton, global to the class.
    ''' <summary>
    ''' Double-clicking the form takes a capture of the area it covers, the same path the menu item
    ''' and the auto-mode timer use.
    ''' </summary>
    Private Sub Form1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Call ScreenNow()
    End Sub
    ''' <summary>
    ''' Stores which button was pressed and where the click landed inside the form. MouseMove uses
    ''' that offset as the grab point while dragging.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal Sender As Object, _
          ByVal e As System.Windows.Forms.MouseEventArgs) _
          Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then 'If the left mouse button
            Me.Cursor = Cursors.SizeAll 'Then change the cursor to the "SizeAll" cursor.
        End If
        ' MouseButton stays Left until MouseUp resets it to None. That reset is what ends a drag
        ' that MouseMove would otherwise keep applying.
        MouseButton = e.Button 'MouseButton equals whichever button is pressed.
        CurrentPosition.X = e.X 'CurrentPosition.X equals the position of the mouse.
        CurrentPosition.Y = e.Y 'CurrentPosition.Y equals the position of the mouse.

    End Sub
    Private Sub Form1_MouseMove(ByVal Sender As Object, _
                   ByVal e As System.Windows.Forms.MouseEventArgs) _
          Handles Me.MouseMove

        ' The form is placed so the original grab point stays under the cursor. For example, a
        ' click at (10,5) inside the form with the cursor at screen (300,200) puts the form at
        ' Left 290, Top 195.
        Select Case MouseButton
            Case MouseButtons.Left
                Me.Top = Cursor.Position.Y - CurrentPosition.Y
                Me.Left = Cursor.Position.X - CurrentPosition.X

            ' When no button is held, moving the mouse leaves the form where it is.
            Case MouseButtons.None

        End Select
    End Sub 'Form1_MouseMove
    Private Sub Form1_MouseUp(ByVal Sender As Object, _
                   ByVal e As System.Windows.Forms.MouseEventArgs) _
          Handles Me.MouseUp
        Me.Cursor = Cursors.Default
        MouseButton = MouseButtons.None
    End Sub
    ''' <summary>
    ''' Copies the screen area under the form (starting at FensterPos, sized Width by Height) into a
    ''' bitmap. It saves the bitmap as dateipfad plus an extension chosen by pic_format and returns
    ''' that full path. If anything throws, ende stays empty, so the returned path has no extension
    ''' and no auto upload is started.
    ''' </summary>
    Function ScreenToPicture(ByVal dateipfad As String) As String

        Dim myrect As System.Drawing.Size
        Dim mygraphic As System.Drawing.Graphics
        Dim mybitmap As System.Drawing.Bitmap
        Dim ende As String = ""
        ' Keeps the current text of the date/time overlay label at the moment of capture.
        timedateiname = datetimeform.Label1.Text

        Try
            'Zum Ausschneiden das rechteck berechnen lassen
            myrect = New System.Drawing.Size(Me.Width, Me.Height)

            ' The bitmap matches the form's current size, so resizing the form changes the
            ' captured area.
            mybitmap = New Bitmap(Me.Width, Me.Height)
            mygraphic = Graphics.FromImage(mybitmap)

            'Bildausschnitt-Inhalt in das Objekt kopieren
            mygraphic.CopyFromScreen(Me.FensterPos, New Point(0, 0), myrect)
            If pic_copy2clipboard = True Then
                Clipboard.SetImage(mybitmap)
            End If

            'Bildausschnitt in JPG abspeichern

            If pic_format = "JPG" Then
                mybitmap.Save(dateipfad & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                ende = ".jpg"
            ElseIf pic_format = "PNG" Then
                mybitmap.Save(dateipfad & ".png", System.Drawing.Imaging.ImageFormat.Png)
                ende = ".png"
            ElseIf pic_format = "GIF" Then
                mybitmap.Save(dateipfad & ".gif", System.Drawing.Imaging.ImageFormat.Gif)
                ende = ".gif"
            ElseIf pic_format = "BMP" Then
                mybitmap.Save(dateipfad & ".bmp", System.Drawing.Imaging.ImageFormat.Bmp)
                ende = ".bmp"
            Else
                mybitmap.Save(dateipfad & ".bmp", System.Drawing.Imaging.ImageFormat.Bmp)
                MsgBox("Unülges Bildformat, speichere als BMP...")
                ende = ".bmp"
            End If
            mygraphic.Dispose()
            ' The bitmap is disposed here only when it was not passed to the clipboard above.
            If pic_copy2clipboard = False Then mybitmap.Dispose()


        Catch ex As Exception
            If ex.InnerException IsNot Nothing Then
                MsgBox(ex.Message & vbCrLf & ex.InnerException.ToString)
            Else
                MsgBox(ex.Message)
            End If
        End Try
        ' ScreenNow set LastScreenName without an extension, so the extension is appended here.
        ' UpToFTP and Up2IH read these three fields afterwards.
        LastScreenName = LastScreenName & ende
        LastScreenPath = dateipfad & ende
        LastScreenExtension = ende

        ' Restores the opacity that ScreenNow dropped to 0 so the form itself would not appear in
        ' the capture. general_opa is a percentage, so 60 becomes 0.6.
        Me.Opacity = general_opa / 100
        Me.Cursor = Cursors.Default

        ' Uploads are not run inline; they are started on the next tick of Timer2 (FTP) or Timer3
        ' (image host). Each tick handler switches its timer off, so one capture triggers at most
        ' one upload of each kind.
        If general_autoup = True AndAlso ende <> "" Then
            Timer2.Enabled = True
        End If
        If ih_autoup = True AndAlso ende <> "" Then
            Timer3.Enabled = True
        End If
        Return dateipfad & ende
    End Function

    ''' <summary>
    ''' FensterPos must follow the form because ScreenToPicture reads the capture origin from it
    ''' rather than from Location. When the overlay is on, it is placed at the form's left edge, 14
    ''' pixels above the bottom edge.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        FensterPos.X = Me.Location.X
        FensterPos.Y = Me.Location.Y
        If pic_showtime = True Then
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        End If

    End Sub

    ''' <summary>
    ''' PictureBox1 acts as a resize grip. Its location and the screen point of the press are stored
    ''' so MouseMove can work out how far it has been dragged.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            nStartPos = PictureBox1.Location
            nDragPos = PictureBox1.PointToScreen(New Point(e.X, e.Y))
        End If
        If pic_showtime = True Then
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        End If
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles PictureBox1.MouseMove
        ' The grip's new location is its start location plus the cursor's travel. The form is
        ' sized to that location plus 17 in each direction, so the grip stays 17 px in from the
        ' bottom-right corner. Example: start (623,463), drag (+10,+5), result (633,468), form 650
        ' by 485.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim nPoint As Point = PictureBox1.PointToScreen(New Point(e.X, e.Y))
            Dim result As Point = New Point(nStartPos.X + nPoint.X - nDragPos.X, nStartPos.Y + nPoint.Y - nDragPos.Y)

            If result.X + 17 < Me.Width Then Me.Width = result.X + 17
            If result.X + 17 > Me.Width Then Me.Width = result.X + 17
            If result.Y + 17 < Me.Height Then Me.Height = result.Y + 17
            If result.Y + 17 > Me.Height Then Me.Height = result.Y + 17
            PictureBox1.Location = result
        End If

        ' Runs on every mouse move over the grip, whether or not pic_showtime is set.
        datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
    End Sub
    Dim nStartPos As Point
    Dim nDragPos As Point
    ''' <summary>
    ''' Hiding the tray icon before exiting keeps it from lingering in the notification area.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        NotifyIcon1.Visible = False
        Application.Exit()
    End Sub

    Private Sub ScreenshotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScreenshotToolStripMenuItem.Click
        ScreenNow()
    End Sub
    ''' <summary>
    ''' Uploads LastScreenPath to ftp_host &amp; ftp_dir &amp; LastScreenName with a 5000 ms timeout
    ''' and no progress dialog. On failure it shows the error and returns before touching the
    ''' clipboard. On success it shows a balloon and may copy ftp_url &amp; LastScreenName.
    ''' </summary>
    Private Sub UpToFTP(Optional ByVal dateiname As String = "latest.jpg")
        ' Stops a pending Timer2 tick so a manual or timer-driven call does not lead to a second
        ' upload.
        If Timer2.Enabled = True Then
            Timer2.Enabled = False
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            My.Computer.Network.UploadFile(LastScreenPath, ftp_host & ftp_dir & LastScreenName, ftp_user, ftp_pass, False, 5000, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            NotifyIcon1.BalloonTipText = "Upload von '" & LastScreenName & "' erfolgreich"
            NotifyIcon1.BalloonTipTitle = "Information"
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.ShowBalloonTip(1000)
        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        If ftp_copyafterup = True Then
            Clipboard.Clear()
            Clipboard.SetText(ftp_url & LastScreenName)
        End If
    End Sub
    ''' <summary>
    ''' Toggles auto mode. While Timer1 runs, it takes a capture every as_waittime milliseconds, and
    ''' the menu text switches between the activate and deactivate labels.
    ''' </summary>
    Private Sub EnableAutoScreenUploadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableAutoScreenUploadToolStripMenuItem.Click
        If Timer1.Enabled = False Then
            Timer1.Interval = as_waittime
            Timer1.Enabled = True
            EnableAutoScreenUploadToolStripMenuItem.Text = "Auto-Mode deaktivieren"
        Else
            Timer1.Enabled = False
            EnableAutoScreenUploadToolStripMenuItem.Text = "Auto-Mode aktivieren"
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call ScreenNow()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Call UpToFTP("latest.jpg")
    End Sub
    ''' <summary>
    ''' Preset size of 640 by 480. The grip is placed 17 px in from each edge, matching the rule in
    ''' PictureBox1_MouseMove.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Width = 640
        Me.Height = 480
        PictureBox1.Location = New Point(640 - 17, 480 - 17)
        datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
    End Sub
    ''' <summary>
    ''' Runs on the background thread started in Form1_Load. It posts the application version as a
    ''' form-encoded body and splits the reply on semicolons. The first field is OK, ERR or OOD; the
    ''' second is a message and, for OOD, the third is a download address. A reply with too few
    ''' fields throws and lands in the Catch below.
    ''' </summary>
    Private Sub ThreadedCheckForUpdates()
        Try
            Dim version As String = My.Application.Info.Version.ToString
            Dim request As HttpWebRequest = _
             HttpWebRequest.Create("http://www.shotsite.example/simpleshot/version.php")
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Dim body As String = "version=" & version
            Dim bodybytes As Byte() = System.Text.Encoding.UTF8.GetBytes(body)
            request.ContentLength = bodybytes.Length
            Dim requestStream As Stream = request.GetRequestStream()
            requestStream.Write(bodybytes, 0, bodybytes.Length)
            requestStream.Close()

            'Wait for response

            Dim response As HttpWebResponse = request.GetResponse()
            requestStream = response.GetResponseStream()

            'read response

            Dim sr As New StreamReader(requestStream)
            Dim responseString As String = sr.ReadToEnd()
            sr.Close()
            requestStream.Close()
            response.Close()
            Dim result() As String = responseString.Split(";"c)
            If result(0) <> "OK" Then
                If result(0) = "ERR" Then
                    MsgBox(result(1))
                ElseIf result(0) = "OOD" Then
                    MsgBox(result(1))
                    Dim downloadUri As Uri = Nothing
                    ' The download address is opened only if it parses as an absolute http or
                    ' https URI. If the default shell launch throws a Win32Exception, it is
                    ' retried through xdg-open.
                    If Uri.TryCreate(result(2), UriKind.Absolute, downloadUri) AndAlso _
                       (downloadUri.Scheme = Uri.UriSchemeHttp OrElse downloadUri.Scheme = Uri.UriSchemeHttps) Then
                        Try
                            System.Diagnostics.Process.Start(downloadUri.AbsoluteUri)
                        Catch startFehler As System.ComponentModel.Win32Exception
                            System.Diagnostics.Process.Start("xdg-open", downloadUri.AbsoluteUri)
                        End Try
                    End If
                    ' When an update is reported, the app hides its tray icon and ends. This is
                    ' marshalled through Invoke because NotifyIcon1 belongs to the UI thread.
                    Me.Invoke(New MethodInvoker(Sub()
                    NotifyIcon1.Visible = False
                    End
                    End Sub))
                End If
            End If
        Catch ex As Exception
            ' Any failure in the check, including a connection error, switches off the upload
            ' features for the rest of the session.
            MsgBox("Konnte keine Verbindung zum Internet herstellen." & vbCrLf & "FTP Funktion deaktiviert." & vbCrLf & "ImageHoster-Funktion deaktiviert.")
            'disable ftp upload and ih funs
            Me.Invoke(New MethodInvoker(Sub()
            ' The two settings tab pages are removed and the upload flags are cleared inside
            ' Invoke because these controls belong to the UI thread. With general_autoup and
            ' ih_autoup false, ScreenToPicture no longer starts Timer2 or Timer3.
            settings.TabControl1.TabPages.Remove(settings.TabPage5)
            settings.TabControl1.TabPages.Remove(settings.TabPage3)
            ftp_enabled = False
            settings.general_autoup.Enabled = False
            general_autoup = False
            ih_autoup = False
            End Sub))

        End Try
    End Sub
    ''' <summary>
    ''' The update check runs on its own thread so the form can finish loading while the network
    ''' request is pending.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim t As New Thread(AddressOf ThreadedCheckForUpdates)
        t.Start()
    End Sub
    ''' <summary>
    ''' Preset size of 320 by 240, with the grip kept 17 px in from the corner as in the 640 by 480
    ''' preset.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Me.Width = 320

        Me.Height = 240
        PictureBox1.Location = New Point(320 - 17, 240 - 17)



        If pic_showtime = True Then
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        End If
    End Sub
    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        settings.ShowDialog()
    End Sub
    ''' <summary>
    ''' Arrow keys nudge the form by one pixel for precise placement, and the overlay is moved along
    ''' with it.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Right Then
            Me.Location = New Point(Location.X + 1, Location.Y)
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        ElseIf e.KeyCode = Keys.Left Then
            Me.Location = New Point(Location.X - 1, Location.Y)
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        ElseIf e.KeyCode = Keys.Up Then
            Me.Location = New Point(Location.X, Location.Y - 1)
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        ElseIf e.KeyCode = Keys.Down Then
            Me.Location = New Point(Location.X, Location.Y + 1)
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        End If
    End Sub
    Private Sub SetzeAufGrößeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetzeAufGrößeToolStripMenuItem.Click
        usersize.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reloads the settings, then applies the opacity percentage and a background colour stored as
    ''' "R,G,B". For example, "255,0,0" gives red. A string with fewer than three parts or
    ''' non-numeric parts throws and is reported in the message box.
    ''' </summary>
    Sub ForceRefresh()
        Try
            ReadSettings()
            Me.Opacity = general_opa / 100
            Dim colors() As String = general_color.Split(","c)
            Me.BackColor = System.Drawing.Color.FromArgb(colors(0), colors(1), colors(2))
        Catch ex As Exception
            MsgBox("Fehler beim laden der Einstellungen: " & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the form cover the whole primary screen, so the next capture takes the full desktop.
    ''' </summary>
    Private Sub DesktopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopToolStripMenuItem.Click
        Me.Location = New Point(0, 0)
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub

    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem.Click
        settings.ShowDialog()
    End Sub

    Private Sub AnzeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnzeigenToolStripMenuItem.Click
        Me.Show()
    End Sub

    Private Sub VersteckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersteckenToolStripMenuItem.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' End stops the process at once, so the tray icon is hidden first.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opacity is set to 0 before capturing so the form is invisible in the copied screen area. For
    ''' the name, "[time]" in pic_filename is replaced by the current time in pic_dateformat. For
    ''' example, "shot_[time]" with "HHmmss" at 14:03:09 gives "shot_140309".
    ''' </summary>
    Sub ScreenNow()
        Opacity = 0
        Me.Cursor = Cursors.WaitCursor
        LastScreenName = Replace(pic_filename, "[time]", System.DateTime.Now.ToString(pic_dateformat))
        LastScreenPath = ScreenToPicture(System.IO.Path.Combine(pic_dir, LastScreenName))

    End Sub


    ''' <summary>
    ''' Uploads the last saved capture with an HTTP PUT. The remote name is MD5StringHash of
    ''' LastScreenPath plus LastScreenExtension. The method returns "OK" on success or the exception
    ''' message on failure, after showing it.
    ''' </summary>
    Public Function Up2IH(Optional ByVal filepath As String = "latest.jpg") As String
        Me.Cursor = Cursors.WaitCursor
        Dim filename As String = MD5StringHash(LastScreenPath)
        filename = filename & LastScreenExtension
        Dim FileStreamObject As New FileStream(LastScreenPath, FileMode.Open)

        Try
            Dim HTTPRequestObject As HttpWebRequest = WebRequest.Create("http://www.shotsite.example/imghost/put/index.php?file=" & filename)
            HTTPRequestObject.Method = "PUT"
            HTTPRequestObject.ContentLength = FileStreamObject.Length
            HTTPRequestObject.AllowWriteStreamBuffering = True
            Dim AppReqStream As Stream = HTTPRequestObject.GetRequestStream()
            ' The buffer is sized to the whole file and filled in one Read call, so the request
            ' body is the complete file.
            Dim TheFile(FileStreamObject.Length - 1) As Byte
            FileStreamObject.Read(TheFile, 0, FileStreamObject.Length)
            AppReqStream.Write(TheFile, 0, FileStreamObject.Length)
            FileStreamObject.Close()
            HTTPRequestObject.GetResponse().Close()
            AppReqStream.Close()
        Catch ex As Exception
            FileStreamObject.Close()
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            Return ex.Message
        End Try
        ' When both options are set, the BBCode-wrapped link replaces the plain link on the
        ' clipboard.
        If ih_copyafterup = True Then
            Clipboard.Clear()
            Clipboard.SetText("http://img.shotsite.example/" & filename)
            If ih_usebbcode = True Then
                Clipboard.Clear()
                Clipboard.SetText("[IMG]http://img.shotsite.example/" & filename & "[/IMG]")
            End If
        End If
        Me.Cursor = Cursors.Default
        NotifyIcon1.BalloonTipText = "Upload zu ImageHostingService erfolgreich:" & vbCrLf & "http://img.shotsite.example/" & filename
        NotifyIcon1.BalloonTipTitle = "Information"
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.ShowBalloonTip(1000)
        Return "OK"
    End Function

    ''' <summary>
    ''' Timer3 is a one-shot started by ScreenToPicture and is switched off before the upload runs.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        Call Up2IH("latest.jpg")
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' A one-shot startup step. It loads the settings, shows and positions the time overlay if
    ''' enabled, applies the opacity, and then calls settings.OnlyOneChecked.
    ''' </summary>
    Private Sub loadSettings_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadSettings.Tick
        loadSettings.Enabled = False
        Try
            ReadSettings()
            ForceRefresh()
        Catch ex As Exception
            MsgBox("Fehler beim laden der Einstellungen: " & vbCrLf & ex.Message)
        End Try
        If pic_showtime = True Then
            datetimeform.Show()
            datetimeform.setmypos(Me.Location.X, (Me.Location.Y + Me.Height - 14))
        End If
        Me.Opacity = general_opa / 100
        settings.OnlyOneChecked()
    End Sub

End Class
