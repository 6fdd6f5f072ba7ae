<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConverterForm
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lonLabel = New System.Windows.Forms.Label()
        Me.latLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.converta = New System.Windows.Forms.Button()
        Me.LatD = New System.Windows.Forms.TextBox()
        Me.LatM = New System.Windows.Forms.TextBox()
        Me.LatS = New System.Windows.Forms.TextBox()
        Me.LonD = New System.Windows.Forms.TextBox()
        Me.LonM = New System.Windows.Forms.TextBox()
        Me.LonS = New System.Windows.Forms.TextBox()
        Me.lat = New System.Windows.Forms.TextBox()
        Me.lon = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.null = New System.Windows.Forms.TextBox()
        Me.dia = New System.Windows.Forms.Label()
        Me.comentario = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.hora = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.r_dentro = New System.Windows.Forms.Label()
        Me.sector = New System.Windows.Forms.Label()
        Me.minutes = New System.Windows.Forms.Label()
        Me.radius = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.shortcode = New System.Windows.Forms.Label()
        Me.poleLatLabel = New System.Windows.Forms.Label()
        Me.poleLonLabel = New System.Windows.Forms.Label()
        Me.cityLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(182, 254)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "minutes [km]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(95, 254)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "sector"
        '
        'lonLabel
        '
        Me.lonLabel.AutoSize = True
        Me.lonLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.lonLabel.Location = New System.Drawing.Point(491, 41)
        Me.lonLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lonLabel.Name = "lonLabel"
        Me.lonLabel.Size = New System.Drawing.Size(74, 20)
        Me.lonLabel.TabIndex = 2
        Me.lonLabel.Text = "longitude"
        Me.lonLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'latLabel
        '
        Me.latLabel.AutoSize = True
        Me.latLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.latLabel.Location = New System.Drawing.Point(5, 46)
        Me.latLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.latLabel.Name = "latLabel"
        Me.latLabel.Size = New System.Drawing.Size(61, 20)
        Me.latLabel.TabIndex = 3
        Me.latLabel.Text = "latitude"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(482, 142)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "LonS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(426, 142)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "LonM"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DarkRed
        Me.Label7.Location = New System.Drawing.Point(367, 142)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "LonD"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(117, 142)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "LatS"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(62, 142)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "LatM"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(11, 142)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 20)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "LatD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(9, 385)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(439, 20)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "(c) 2025 Example Geo Society  -  https://geo-society.example"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(390, 254)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 20)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "radius [km]"
        '
        'converta
        '
        Me.converta.BackColor = System.Drawing.Color.Lime
        Me.converta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.converta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.converta.ForeColor = System.Drawing.Color.DarkRed
        Me.converta.Location = New System.Drawing.Point(195, 191)
        Me.converta.Margin = New System.Windows.Forms.Padding(2)
        Me.converta.Name = "converta"
        Me.converta.Size = New System.Drawing.Size(170, 54)
        Me.converta.TabIndex = 15
        Me.converta.Text = "convert to INC"
        Me.converta.UseVisualStyleBackColor = False
        '
        'LatD
        '
        Me.LatD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LatD.Location = New System.Drawing.Point(15, 165)
        Me.LatD.Margin = New System.Windows.Forms.Padding(2)
        Me.LatD.Name = "LatD"
        Me.LatD.Size = New System.Drawing.Size(39, 30)
        Me.LatD.TabIndex = 1
        Me.LatD.Text = "-"
        '
        'LatM
        '
        Me.LatM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LatM.Location = New System.Drawing.Point(69, 165)
        Me.LatM.Margin = New System.Windows.Forms.Padding(2)
        Me.LatM.Name = "LatM"
        Me.LatM.Size = New System.Drawing.Size(42, 30)
        Me.LatM.TabIndex = 2
        Me.LatM.Text = "-"
        '
        'LatS
        '
        Me.LatS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LatS.Location = New System.Drawing.Point(121, 165)
        Me.LatS.Margin = New System.Windows.Forms.Padding(2)
        Me.LatS.Name = "LatS"
        Me.LatS.Size = New System.Drawing.Size(70, 30)
        Me.LatS.TabIndex = 3
        Me.LatS.Text = "-"
        '
        'LonD
        '
        Me.LonD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LonD.Location = New System.Drawing.Point(369, 165)
        Me.LonD.Margin = New System.Windows.Forms.Padding(2)
        Me.LonD.Name = "LonD"
        Me.LonD.Size = New System.Drawing.Size(49, 30)
        Me.LonD.TabIndex = 4
        Me.LonD.Text = "-"
        Me.LonD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LonM
        '
        Me.LonM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LonM.Location = New System.Drawing.Point(430, 165)
        Me.LonM.Margin = New System.Windows.Forms.Padding(2)
        Me.LonM.Name = "LonM"
        Me.LonM.Size = New System.Drawing.Size(38, 30)
        Me.LonM.TabIndex = 5
        Me.LonM.Text = "-"
        Me.LonM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LonS
        '
        Me.LonS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LonS.Location = New System.Drawing.Point(480, 166)
        Me.LonS.Margin = New System.Windows.Forms.Padding(2)
        Me.LonS.Name = "LonS"
        Me.LonS.Size = New System.Drawing.Size(77, 30)
        Me.LonS.TabIndex = 6
        Me.LonS.Text = "-"
        Me.LonS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lat
        '
        Me.lat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lat.ForeColor = System.Drawing.Color.DarkRed
        Me.lat.Location = New System.Drawing.Point(9, 68)
        Me.lat.Margin = New System.Windows.Forms.Padding(2)
        Me.lat.Name = "lat"
        Me.lat.Size = New System.Drawing.Size(182, 35)
        Me.lat.TabIndex = 7
        Me.lat.Text = "18.9297"
        '
        'lon
        '
        Me.lon.BackColor = System.Drawing.SystemColors.Window
        Me.lon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lon.ForeColor = System.Drawing.Color.DarkRed
        Me.lon.Location = New System.Drawing.Point(369, 63)
        Me.lon.Margin = New System.Windows.Forms.Padding(2)
        Me.lon.Name = "lon"
        Me.lon.Size = New System.Drawing.Size(191, 35)
        Me.lon.TabIndex = 8
        Me.lon.Text = "72.8301"
        Me.lon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkRed
        Me.Label13.Location = New System.Drawing.Point(159, 277)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 32)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = ": "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(373, 277)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 32)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "r"
        '
        'null
        '
        Me.null.Location = New System.Drawing.Point(216, 136)
        Me.null.Margin = New System.Windows.Forms.Padding(2)
        Me.null.Name = "null"
        Me.null.Size = New System.Drawing.Size(136, 26)
        Me.null.TabIndex = 1
        Me.null.Text = "password free"
        '
        'dia
        '
        Me.dia.AutoSize = True
        Me.dia.ForeColor = System.Drawing.Color.DarkRed
        Me.dia.Location = New System.Drawing.Point(20, 218)
        Me.dia.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.dia.Name = "dia"
        Me.dia.Size = New System.Drawing.Size(41, 20)
        Me.dia.TabIndex = 33
        Me.dia.Text = "date"
        '
        'comentario
        '
        Me.comentario.AutoSize = True
        Me.comentario.ForeColor = System.Drawing.Color.Red
        Me.comentario.Location = New System.Drawing.Point(397, 225)
        Me.comentario.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.comentario.Name = "comentario"
        Me.comentario.Size = New System.Drawing.Size(18, 20)
        Me.comentario.TabIndex = 34
        Me.comentario.Text = "_"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'hora
        '
        Me.hora.AutoSize = True
        Me.hora.ForeColor = System.Drawing.Color.DarkRed
        Me.hora.Location = New System.Drawing.Point(20, 239)
        Me.hora.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(39, 20)
        Me.hora.TabIndex = 35
        Me.hora.Text = "time"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkRed
        Me.Label17.Location = New System.Drawing.Point(69, 277)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label17.Size = New System.Drawing.Size(38, 32)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "m"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(543, 4)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 18)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Lbl"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label18.UseMnemonic = False
        '
        'r_dentro
        '
        Me.r_dentro.AutoSize = True
        Me.r_dentro.Location = New System.Drawing.Point(533, 352)
        Me.r_dentro.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.r_dentro.Name = "r_dentro"
        Me.r_dentro.Size = New System.Drawing.Size(17, 20)
        Me.r_dentro.TabIndex = 41
        Me.r_dentro.Text = ".."
        '
        'sector
        '
        Me.sector.AutoSize = True
        Me.sector.BackColor = System.Drawing.SystemColors.Info
        Me.sector.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sector.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sector.ForeColor = System.Drawing.Color.Red
        Me.sector.Location = New System.Drawing.Point(99, 274)
        Me.sector.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sector.Name = "sector"
        Me.sector.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.sector.Size = New System.Drawing.Size(28, 39)
        Me.sector.TabIndex = 43
        Me.sector.Text = "."
        Me.sector.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'minutes
        '
        Me.minutes.AutoSize = True
        Me.minutes.BackColor = System.Drawing.SystemColors.Info
        Me.minutes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.minutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minutes.ForeColor = System.Drawing.Color.Red
        Me.minutes.Location = New System.Drawing.Point(186, 274)
        Me.minutes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.minutes.Name = "minutes"
        Me.minutes.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.minutes.Size = New System.Drawing.Size(28, 39)
        Me.minutes.TabIndex = 44
        Me.minutes.Text = "."
        Me.minutes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'radius
        '
        Me.radius.AutoSize = True
        Me.radius.BackColor = System.Drawing.SystemColors.Info
        Me.radius.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.radius.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.85714!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radius.ForeColor = System.Drawing.Color.Red
        Me.radius.Location = New System.Drawing.Point(390, 277)
        Me.radius.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.radius.Name = "radius"
        Me.radius.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.radius.Size = New System.Drawing.Size(28, 39)
        Me.radius.TabIndex = 45
        Me.radius.Text = "."
        Me.radius.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkRed
        Me.Label20.Location = New System.Drawing.Point(76, 333)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 25)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "rounded"
        '
        'shortcode
        '
        Me.shortcode.AutoSize = True
        Me.shortcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shortcode.ForeColor = System.Drawing.Color.DarkRed
        Me.shortcode.Location = New System.Drawing.Point(179, 324)
        Me.shortcode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.shortcode.Name = "shortcode"
        Me.shortcode.Size = New System.Drawing.Size(44, 37)
        Me.shortcode.TabIndex = 47
        Me.shortcode.Text = "..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'poleLatLabel
        '
        Me.poleLatLabel.AutoSize = True
        Me.poleLatLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.poleLatLabel.Location = New System.Drawing.Point(5, 102)
        Me.poleLatLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.poleLatLabel.Name = "poleLatLabel"
        Me.poleLatLabel.Size = New System.Drawing.Size(43, 20)
        Me.poleLatLabel.TabIndex = 53
        Me.poleLatLabel.Text = "pole:"
        '
        'poleLonLabel
        '
        Me.poleLonLabel.AutoSize = True
        Me.poleLonLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.poleLonLabel.Location = New System.Drawing.Point(365, 97)
        Me.poleLonLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.poleLonLabel.Name = "poleLonLabel"
        Me.poleLonLabel.Size = New System.Drawing.Size(43, 20)
        Me.poleLonLabel.TabIndex = 54
        Me.poleLonLabel.Text = "pole:"
        '
        'cityLabel
        '
        Me.cityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.cityLabel.Location = New System.Drawing.Point(66, 9)
        Me.cityLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.cityLabel.Name = "cityLabel"
        Me.cityLabel.Size = New System.Drawing.Size(421, 41)
        Me.cityLabel.TabIndex = 55
        Me.cityLabel.Text = "city"
        Me.cityLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConverterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PapayaWhip
        Me.ClientSize = New System.Drawing.Size(584, 414)
        Me.Controls.Add(Me.cityLabel)
        Me.Controls.Add(Me.poleLonLabel)
        Me.Controls.Add(Me.poleLatLabel)
        Me.Controls.Add(Me.shortcode)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.radius)
        Me.Controls.Add(Me.minutes)
        Me.Controls.Add(Me.sector)
        Me.Controls.Add(Me.r_dentro)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.hora)
        Me.Controls.Add(Me.comentario)
        Me.Controls.Add(Me.dia)
        Me.Controls.Add(Me.null)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lon)
        Me.Controls.Add(Me.lat)
        Me.Controls.Add(Me.LonS)
        Me.Controls.Add(Me.LonM)
        Me.Controls.Add(Me.LonD)
        Me.Controls.Add(Me.LatS)
        Me.Controls.Add(Me.LatM)
        Me.Controls.Add(Me.LatD)
        Me.Controls.Add(Me.converta)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.latLabel)
        Me.Controls.Add(Me.lonLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ConverterForm"
        Me.Text = "Convert Lat/Lon to INC"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lonLabel As System.Windows.Forms.Label
    Friend WithEvents latLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents converta As System.Windows.Forms.Button
    Friend WithEvents LatD As System.Windows.Forms.TextBox
    Friend WithEvents LatM As System.Windows.Forms.TextBox
    Friend WithEvents LatS As System.Windows.Forms.TextBox
    Friend WithEvents LonD As System.Windows.Forms.TextBox
    Friend WithEvents LonM As System.Windows.Forms.TextBox
    Friend WithEvents LonS As System.Windows.Forms.TextBox
    Friend WithEvents lat As System.Windows.Forms.TextBox
    Friend WithEvents lon As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents null As System.Windows.Forms.TextBox
    Friend WithEvents dia As System.Windows.Forms.Label
    Friend WithEvents comentario As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents hora As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents r_dentro As System.Windows.Forms.Label
    Friend WithEvents sector As System.Windows.Forms.Label
    Friend WithEvents minutes As System.Windows.Forms.Label
    Friend WithEvents radius As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents shortcode As System.Windows.Forms.Label
    Friend WithEvents poleLatLabel As System.Windows.Forms.Label
    Friend WithEvents poleLonLabel As System.Windows.Forms.Label
    Friend WithEvents cityLabel As System.Windows.Forms.Label

End Class
