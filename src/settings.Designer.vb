<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pic_filename = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.general_opa = New System.Windows.Forms.TrackBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.general_color = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.pic_dir = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pic_copy2clipboard = New System.Windows.Forms.CheckBox
        Me.pic_format_bmp = New System.Windows.Forms.RadioButton
        Me.pic_format_gif = New System.Windows.Forms.RadioButton
        Me.pic_format_png = New System.Windows.Forms.RadioButton
        Me.pic_format_jpg = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ftp_copyafterup = New System.Windows.Forms.CheckBox
        Me.ftp_url = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ftp_dir = New System.Windows.Forms.TextBox
        Me.ftp_pass = New System.Windows.Forms.TextBox
        Me.ftp_user = New System.Windows.Forms.TextBox
        Me.ftp_host = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.as_waittime = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ih_usebbcode = New System.Windows.Forms.CheckBox
        Me.ih_copyafterup = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.pic_dateformat = New System.Windows.Forms.TextBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.pic_format_temp = New System.Windows.Forms.TextBox
        Me.general_autoup = New System.Windows.Forms.CheckBox
        Me.ih_autoup = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pic_showtime = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.general_opa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.as_waittime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(0, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(310, 184)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.pic_showtime)
        Me.TabPage1.Controls.Add(Me.pic_filename)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.general_opa)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.general_color)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.pic_dir)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(302, 155)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datei"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'pic_filename
        '
        Me.pic_filename.Location = New System.Drawing.Point(102, 34)
        Me.pic_filename.Name = "pic_filename"
        Me.pic_filename.Size = New System.Drawing.Size(107, 20)
        Me.pic_filename.TabIndex = 14
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(260, 68)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 23)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'general_opa
        '
        Me.general_opa.AutoSize = False
        Me.general_opa.BackColor = System.Drawing.SystemColors.Control
        Me.general_opa.Location = New System.Drawing.Point(102, 96)
        Me.general_opa.Maximum = 95
        Me.general_opa.Minimum = 5
        Me.general_opa.Name = "general_opa"
        Me.general_opa.Size = New System.Drawing.Size(185, 14)
        Me.general_opa.TabIndex = 12
        Me.general_opa.TickStyle = System.Windows.Forms.TickStyle.None
        Me.general_opa.Value = 40
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Transparenz:"
        '
        'general_color
        '
        Me.general_color.Location = New System.Drawing.Point(102, 70)
        Me.general_color.Name = "general_color"
        Me.general_color.ReadOnly = True
        Me.general_color.Size = New System.Drawing.Size(107, 20)
        Me.general_color.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Fenster Farbe:"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.Location = New System.Drawing.Point(215, 32)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Setup"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Dateiname:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(260, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'pic_dir
        '
        Me.pic_dir.Location = New System.Drawing.Point(102, 10)
        Me.pic_dir.Name = "pic_dir"
        Me.pic_dir.Size = New System.Drawing.Size(152, 20)
        Me.pic_dir.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Speicherort:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.pic_format_bmp)
        Me.TabPage2.Controls.Add(Me.pic_format_gif)
        Me.TabPage2.Controls.Add(Me.pic_format_png)
        Me.TabPage2.Controls.Add(Me.pic_format_jpg)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(302, 155)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Bild"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'pic_copy2clipboard
        '
        Me.pic_copy2clipboard.AutoSize = True
        Me.pic_copy2clipboard.Location = New System.Drawing.Point(17, 75)
        Me.pic_copy2clipboard.Name = "pic_copy2clipboard"
        Me.pic_copy2clipboard.Size = New System.Drawing.Size(205, 17)
        Me.pic_copy2clipboard.TabIndex = 9
        Me.pic_copy2clipboard.Text = "...Bild in die Zwischenablage kopieren"
        Me.pic_copy2clipboard.UseVisualStyleBackColor = True
        '
        'pic_format_bmp
        '
        Me.pic_format_bmp.AutoSize = True
        Me.pic_format_bmp.Location = New System.Drawing.Point(246, 11)
        Me.pic_format_bmp.Name = "pic_format_bmp"
        Me.pic_format_bmp.Size = New System.Drawing.Size(48, 17)
        Me.pic_format_bmp.TabIndex = 8
        Me.pic_format_bmp.Text = ".bmp"
        Me.pic_format_bmp.UseVisualStyleBackColor = True
        '
        'pic_format_gif
        '
        Me.pic_format_gif.AutoSize = True
        Me.pic_format_gif.Location = New System.Drawing.Point(201, 11)
        Me.pic_format_gif.Name = "pic_format_gif"
        Me.pic_format_gif.Size = New System.Drawing.Size(39, 17)
        Me.pic_format_gif.TabIndex = 3
        Me.pic_format_gif.Text = ".gif"
        Me.pic_format_gif.UseVisualStyleBackColor = True
        '
        'pic_format_png
        '
        Me.pic_format_png.AutoSize = True
        Me.pic_format_png.Checked = True
        Me.pic_format_png.Location = New System.Drawing.Point(101, 11)
        Me.pic_format_png.Name = "pic_format_png"
        Me.pic_format_png.Size = New System.Drawing.Size(46, 17)
        Me.pic_format_png.TabIndex = 2
        Me.pic_format_png.TabStop = True
        Me.pic_format_png.Text = ".png"
        Me.pic_format_png.UseVisualStyleBackColor = True
        '
        'pic_format_jpg
        '
        Me.pic_format_jpg.AutoSize = True
        Me.pic_format_jpg.Location = New System.Drawing.Point(153, 11)
        Me.pic_format_jpg.Name = "pic_format_jpg"
        Me.pic_format_jpg.Size = New System.Drawing.Size(42, 17)
        Me.pic_format_jpg.TabIndex = 1
        Me.pic_format_jpg.Text = ".jpg"
        Me.pic_format_jpg.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Format:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.ftp_copyafterup)
        Me.TabPage3.Controls.Add(Me.ftp_url)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.ftp_dir)
        Me.TabPage3.Controls.Add(Me.ftp_pass)
        Me.TabPage3.Controls.Add(Me.ftp_user)
        Me.TabPage3.Controls.Add(Me.ftp_host)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(302, 155)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "FTP"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ftp_copyafterup
        '
        Me.ftp_copyafterup.AutoSize = True
        Me.ftp_copyafterup.Location = New System.Drawing.Point(16, 126)
        Me.ftp_copyafterup.Name = "ftp_copyafterup"
        Me.ftp_copyafterup.Size = New System.Drawing.Size(188, 17)
        Me.ftp_copyafterup.TabIndex = 9
        Me.ftp_copyafterup.Text = "Bildadresse nach Upload kopieren"
        Me.ftp_copyafterup.UseVisualStyleBackColor = True
        '
        'ftp_url
        '
        Me.ftp_url.Location = New System.Drawing.Point(102, 97)
        Me.ftp_url.Name = "ftp_url"
        Me.ftp_url.Size = New System.Drawing.Size(183, 20)
        Me.ftp_url.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Website URL:"
        '
        'ftp_dir
        '
        Me.ftp_dir.Location = New System.Drawing.Point(102, 75)
        Me.ftp_dir.Name = "ftp_dir"
        Me.ftp_dir.Size = New System.Drawing.Size(183, 20)
        Me.ftp_dir.TabIndex = 7
        '
        'ftp_pass
        '
        Me.ftp_pass.Location = New System.Drawing.Point(102, 53)
        Me.ftp_pass.Name = "ftp_pass"
        Me.ftp_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ftp_pass.Size = New System.Drawing.Size(183, 20)
        Me.ftp_pass.TabIndex = 6
        '
        'ftp_user
        '
        Me.ftp_user.Location = New System.Drawing.Point(102, 31)
        Me.ftp_user.Name = "ftp_user"
        Me.ftp_user.Size = New System.Drawing.Size(183, 20)
        Me.ftp_user.TabIndex = 5
        '
        'ftp_host
        '
        Me.ftp_host.Location = New System.Drawing.Point(102, 9)
        Me.ftp_host.Name = "ftp_host"
        Me.ftp_host.Size = New System.Drawing.Size(183, 20)
        Me.ftp_host.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Verzeichnis:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Passwort:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Benutzer:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Host:"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.as_waittime)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(302, 155)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "AutoShot"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'as_waittime
        '
        Me.as_waittime.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.as_waittime.Location = New System.Drawing.Point(217, 11)
        Me.as_waittime.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.as_waittime.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.as_waittime.Name = "as_waittime"
        Me.as_waittime.Size = New System.Drawing.Size(77, 20)
        Me.as_waittime.TabIndex = 6
        Me.as_waittime.Value = New Decimal(New Integer() {15000, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Autoupdate in ms"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ComboBox1)
        Me.TabPage5.Controls.Add(Me.ih_usebbcode)
        Me.TabPage5.Controls.Add(Me.ih_copyafterup)
        Me.TabPage5.Controls.Add(Me.Label2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(302, 155)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "ImageHoster"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"t34"})
        Me.ComboBox1.Location = New System.Drawing.Point(156, 9)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox1.TabIndex = 3
        Me.ComboBox1.Text = "T34 ImageHosting"
        '
        'ih_usebbcode
        '
        Me.ih_usebbcode.AutoSize = True
        Me.ih_usebbcode.Location = New System.Drawing.Point(20, 68)
        Me.ih_usebbcode.Name = "ih_usebbcode"
        Me.ih_usebbcode.Size = New System.Drawing.Size(196, 17)
        Me.ih_usebbcode.TabIndex = 2
        Me.ih_usebbcode.Text = "[img] - Tags automatisch hinzufügen"
        Me.ih_usebbcode.UseVisualStyleBackColor = True
        '
        'ih_copyafterup
        '
        Me.ih_copyafterup.AutoSize = True
        Me.ih_copyafterup.Checked = True
        Me.ih_copyafterup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ih_copyafterup.Location = New System.Drawing.Point(20, 46)
        Me.ih_copyafterup.Name = "ih_copyafterup"
        Me.ih_copyafterup.Size = New System.Drawing.Size(188, 17)
        Me.ih_copyafterup.TabIndex = 1
        Me.ih_copyafterup.Text = "Bildadresse nach Upload kopieren"
        Me.ih_copyafterup.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Zu verwendender Service:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(0, 187)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(310, 33)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Übernehmen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pic_dateformat
        '
        Me.pic_dateformat.Location = New System.Drawing.Point(32, 247)
        Me.pic_dateformat.Name = "pic_dateformat"
        Me.pic_dateformat.Size = New System.Drawing.Size(100, 20)
        Me.pic_dateformat.TabIndex = 10
        '
        'pic_format_temp
        '
        Me.pic_format_temp.Location = New System.Drawing.Point(32, 273)
        Me.pic_format_temp.Name = "pic_format_temp"
        Me.pic_format_temp.Size = New System.Drawing.Size(100, 20)
        Me.pic_format_temp.TabIndex = 11
        '
        'general_autoup
        '
        Me.general_autoup.AutoSize = True
        Me.general_autoup.Location = New System.Drawing.Point(17, 29)
        Me.general_autoup.Name = "general_autoup"
        Me.general_autoup.Size = New System.Drawing.Size(217, 17)
        Me.general_autoup.TabIndex = 10
        Me.general_autoup.Text = "...Bild auf meinen FTP Server hochladen"
        Me.general_autoup.UseVisualStyleBackColor = True
        '
        'ih_autoup
        '
        Me.ih_autoup.AutoSize = True
        Me.ih_autoup.Location = New System.Drawing.Point(17, 52)
        Me.ih_autoup.Name = "ih_autoup"
        Me.ih_autoup.Size = New System.Drawing.Size(221, 17)
        Me.ih_autoup.TabIndex = 11
        Me.ih_autoup.Text = "...Bild hochladen zu ImageHoster Service"
        Me.ih_autoup.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.general_autoup)
        Me.GroupBox1.Controls.Add(Me.ih_autoup)
        Me.GroupBox1.Controls.Add(Me.pic_copy2clipboard)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 104)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Aktion bei neuem Screenshot"
        '
        'pic_showtime
        '
        Me.pic_showtime.AutoSize = True
        Me.pic_showtime.Location = New System.Drawing.Point(18, 132)
        Me.pic_showtime.Name = "pic_showtime"
        Me.pic_showtime.Size = New System.Drawing.Size(159, 17)
        Me.pic_showtime.TabIndex = 15
        Me.pic_showtime.Text = "Datum/Zeit im Bild anzeigen"
        Me.pic_showtime.UseVisualStyleBackColor = True
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 221)
        Me.Controls.Add(Me.pic_format_temp)
        Me.Controls.Add(Me.pic_dateformat)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optionen"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.general_opa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.as_waittime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ftp_dir As System.Windows.Forms.TextBox
    Friend WithEvents ftp_pass As System.Windows.Forms.TextBox
    Friend WithEvents ftp_user As System.Windows.Forms.TextBox
    Friend WithEvents ftp_host As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pic_dir As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents as_waittime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pic_format_gif As System.Windows.Forms.RadioButton
    Friend WithEvents pic_format_png As System.Windows.Forms.RadioButton
    Friend WithEvents pic_format_jpg As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ftp_copyafterup As System.Windows.Forms.CheckBox
    Friend WithEvents ftp_url As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents general_opa As System.Windows.Forms.TrackBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents general_color As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_filename As System.Windows.Forms.TextBox
    Friend WithEvents pic_dateformat As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents pic_format_bmp As System.Windows.Forms.RadioButton
    Friend WithEvents pic_format_temp As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ih_usebbcode As System.Windows.Forms.CheckBox
    Friend WithEvents ih_copyafterup As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pic_copy2clipboard As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents general_autoup As System.Windows.Forms.CheckBox
    Friend WithEvents ih_autoup As System.Windows.Forms.CheckBox
    Friend WithEvents pic_showtime As System.Windows.Forms.CheckBox
End Class
