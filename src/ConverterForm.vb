''' <summary>
''' Converts a typed position between decimal degrees and degrees/minutes/seconds, then describes it
''' relative to a fixed reference point: distance in km at 111.18 km per degree, a signed direction
''' angle, one of twelve 30-degree sectors and a cross distance, all joined into a short text code.
''' The converta button drives the flow by filling whichever notation was not typed; control then
''' reads the decimal boxes and convert computes the figures. convert hands off to DeMeRaioDentro,
''' which rebuilds points from the sector, the cross distance and a shrinking trial radius.
''' reconvert runs the same inverse from the sector, minutes and radius boxes back to coordinates.
''' The GotFocus handlers set modus, which picks the direction of the first step, and clear stale
''' results; every step shares the form's angle fields as working state.
''' </summary>
Public Class ConverterForm
    Private modus$, abramAlas$, user_ID$, city$, line$
    Private latTop#, latBottom#, lonLeft#, lonRight#
    ''' <summary>
    ''' BgradBack and L2back hold the latitude and longitude rebuilt from a sector, a cross distance
    ''' and a radius.
    ''' </summary>
    Private L2back#, BgradBack#
    Private poleLatRad#, poleLonRad#, latRad#, lonRad#
    ''' <summary>
    ''' Shared working state: convert, DeMeRaioDentro and reconvert each overwrite latitude,
    ''' longitude, L2grad, L2rd, cosL2, Rrd, raio and the radian fields, so these hold whatever the
    ''' last step wrote, not necessarily the typed input.
    ''' </summary>
    Private later#, latergrd#, latergrad#, L2grad#, raio#, radiograu#, poleLat#, poleLon#, latitude#, longitude#
    Private deltaLonRad#, cosR#, Rrd#, Rrdx#, cosL2#, L2rd#, cosLater#, Later_rd#, Later_rd_B#
    ''' <summary>
    ''' n is the counter for every character loop; richtung and horaTest hold sector numbers from 1
    ''' to 12.
    ''' </summary>
    Private latStart, lonStart, n, Zelle, richtung, horaTest, EME, raioShort, laterShort As Integer

    ''' <summary>
    ''' Sets the reference point that every distance and sector is measured from, shows it, and
    ''' starts the clock timer; modus starts as "dez", so the first conversion treats the decimal
    ''' boxes as input.
    ''' </summary>
    Private Sub ConverterForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dia.Text = DateValue(Now)
        abramAlas = "pa$$word"
        Timer1.Enabled = True
        Label18.Text = "1"

        modus = "dez"
        Zelle = 0
        cityLabel.Text = "Indian National Code INC"
        poleLat = 28.6329
        poleLon = 77.2196
        poleLatLabel.Text = "poleLat: " & Str(poleLat)
        poleLonLabel.Text = "poleLon: " & Str(poleLon)
        latTop = poleLat + 0.5
        latBottom = poleLat - 0.5
        lonLeft = poleLon - 0.5
        lonRight = poleLon + 0.5
    End Sub

    Private Sub converta_Click(sender As Object, e As EventArgs) Handles converta.Click
        ' modus picks the input side: "dez" derives the D/M/S boxes from lat and lon, while
        ' "MinSek" rebuilds lat and lon from them; either way, control then works from the decimal
        ' boxes.
        If modus = "dez" Then
            ToMinSec()
        ElseIf modus = "MinSek" Then
            ' Degrees plus minutes/60 plus seconds/3600, e.g. 18, 55, 46.92 gives about 18.9297.
            ' A "-" before the degrees, "-0" too, makes the whole value negative, e.g. -33, 30 gives
            ' -33.5. Empty or "-" fields read as 0 through Val.
            lat.Text = Str(If(Trim(LatD.Text) Like "-?*", -1, 1) * (Math.Abs(Val(LatD.Text)) + Val(LatM.Text) / 60.0 + Val(LatS.Text) / 3600.0))
            lon.Text = Str(If(Trim(LonD.Text) Like "-?*", -1, 1) * (Math.Abs(Val(LonD.Text)) + Val(LonM.Text) / 60.0 + Val(LonS.Text) / 3600.0))
        End If
        control()
    End Sub
    Sub control()
        ' Val reads only "." as a decimal point and stops at the first character it can't parse,
        ' so "18,5" reads as 18.
        latitude = Val(lat.Text)
        longitude = Val(lon.Text)
        ' This placeholder code stays only when modus is "sq"; otherwise convert replaces it.
        shortcode.Text = cityLabel.Text & " r0"
        If modus = "sq" Then Exit Sub
        convert()
    End Sub
    Sub convert()
        'raio in km
        comentario.Text = "_"
        ' Math.Atan(1) is pi/4, so multiplying by Atan(1)/45 turns degrees into radians; the
        ' inverse factor turns radians back into degrees throughout the form.
        poleLatRad = poleLat * Math.Atan(1) / 45.0
        poleLonRad = poleLon * Math.Atan(1) / 45.0
        deltaLonRad = (longitude - poleLon) * Math.Atan(1) / 45.0
        latRad = latitude * Math.Atan(1) / 45.0
        ' Spherical law of cosines: cosR is the cosine of the central angle between the point and
        ' the reference point.
        cosR = Math.Sin(latRad) * Math.Sin(poleLatRad) + Math.Cos(latRad) * Math.Cos(poleLatRad) * Math.Cos(deltaLonRad)
        ' Atan(-x/Sqrt(1-x*x)) + pi/2 equals arccos(x); the exact ±1 cases are split off because
        ' the square root would be zero there and the division would fail. For example, cosR = 1
        ' gives 0 and cosR = -1 gives pi.
        If cosR = 1 Then
            Rrd = 0
        Else
            If cosR = -1 Then
                Rrd = 4 * Math.Atan(1)
            Else
                Rrd = Math.Atan(-cosR / Math.Sqrt(-cosR * cosR + 1)) + 2 * Math.Atan(1)
            End If
        End If
        ' An exact match with the reference point forces a zero distance, so rounding in cosR
        ' can't leave a tiny nonzero radius.
        If longitude = poleLon And latitude = poleLat Then
            Rrd = 0
            Rrdx = 0
        End If
        radiograu = Rrd * 45 / Math.Atan(1)
        ' The scale is 111180 m per degree, truncated to whole metres and divided by 1000, so
        ' radius holds km with three decimals; for example, 0.5 degrees gives 55.59.
        raio = Int(radiograu * 111180) / 1000
        radius.Text = Str(raio)
        raioShort = Int(raio)
        ' cosL2 is built from the northward and eastward parts of the direction from the reference
        ' point. Its numerator is the negated northward part, so due south gives 1 and due north
        ' gives -1. When the tested square root is zero, cosL2 falls back to 1 and no division
        ' happens.
        If Math.Sqrt(Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) * Math.Cos(poleLatRad) * Math.Sin(latRad) * (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) * Math.Sin(deltaLonRad)) = 0 Then
            cosL2 = 1
        Else
            cosL2 = (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) / Math.Sqrt((Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) * (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) * Math.Sin(deltaLonRad))
        End If
        If cosL2 = 1 Then
            L2rd = 0
        Else
            If cosL2 = -1 Then
                L2rd = 4 * Math.Atan(1)
            Else
                L2rd = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) + 2 * Math.Atan(1)
            End If
        End If
        ' L2grad is an angle measured from due south and comes out negative at first. The next
        ' line makes it positive for points east of the reference longitude, or more than 180
        ' degrees west of it. For example, a point at bearing 45 gives L2rd 135 degrees and L2grad
        ' -135, which is then flipped to 135.
        L2grad = -L2rd * 45 / Math.Atan(1)
        If longitude > poleLon Or longitude < (poleLon - 180) Then L2grad = -L2grad
        ' These If blocks are not exclusive: each later match overrides the earlier ones.
        ' East-side bands of 30 degrees run from sector 5 (0 to 30) down to sector 12 (150 to
        ' 180); west-side bands run from 6 (0 to -30) up to 11, with -180 back at 12. latergrad is
        ' the angle left to the band's far edge, so L2grad 135 gives sector 1 and latergrad 150 -
        ' 135 = 15.
        If L2grad >= 0 Then
            latergrad = 30 - L2grad
            richtung = 5
        End If
        If L2grad >= 30 Then
            latergrad = 60 - L2grad
            richtung = 4
        End If
        If L2grad >= 60 Then
            latergrad = 90 - L2grad
            richtung = 3
        End If
        If L2grad >= 90 Then
            latergrad = 120 - L2grad
            richtung = 2
        End If
        If L2grad >= 120 Then
            latergrad = 150 - L2grad
            richtung = 1
        End If
        If L2grad >= 150 Then
            latergrad = 180 - L2grad
            richtung = 12
        End If
        If L2grad < 0 Then
            latergrad = -L2grad
            richtung = 6
        End If
        If L2grad <= -30 Then
            latergrad = -30 - L2grad
            richtung = 7
        End If
        If L2grad <= -60 Then
            latergrad = -60 - L2grad
            richtung = 8
        End If
        If L2grad <= -90 Then
            latergrad = -90 - L2grad
            richtung = 9
        End If
        If L2grad <= -120 Then
            latergrad = -120 - L2grad
            richtung = 10
        End If
        If L2grad <= -150 Then
            latergrad = -150 - L2grad
            richtung = 11
        End If
        If L2grad <= -180 Then
            latergrad = -180 - L2grad
            richtung = 12
        End If
        sector.Text = Str(richtung)
        EME = (180 - L2grad) \ 30
        Later_rd = latergrad * Math.Atan(1) / 45.0
        ' Law of cosines with two sides of length Rrd and the included angle latergrad: Later_rd_B
        ' is the arc from the point to the spot at the same distance on the sector's edge. At 1
        ' degree out with latergrad 15, this is about 0.26 degrees, or roughly 29 km.
        cosLater = Math.Cos(Rrd) * Math.Cos(Rrd) + Math.Sin(Rrd) * Math.Sin(Rrd) * Math.Cos(Later_rd)
        If cosLater = 1 Then
            Later_rd_B = 0
        Else
            If cosLater = -1 Then
                Later_rd_B = 4 * Math.Atan(1)
            Else
                ' On Error Resume Next makes any later runtime error in this procedure continue at
                ' the next statement instead of being raised.
                On Error Resume Next
                Later_rd_B = Math.Atan(-cosLater / Math.Sqrt(-cosLater * cosLater + 1)) + 2 * Math.Atan(1)
            End If
        End If
        latergrd = Later_rd_B * 45 / Math.Atan(1)
        ' Uses the same 111.18 km-per-degree scale as the radius; the result is shown in the
        ' minutes box, where DeMeRaioDentro and reconvert read it back.
        later = Int(latergrd * 111180) / 1000
        minutes.Text = Str(later)
        laterShort = Int(later)



        ' DeMeRaioDentro overwrites latitude, longitude, L2grad, raio and the radian fields, but
        ' the code built below reads only sector.Text, raioShort and laterShort, all of which are
        ' set before this call.
        DeMeRaioDentro()
        shortcode.Text = "INC"
        ' raioShort is a whole number, so this test is true only for radii under 1 km. Str puts a
        ' leading space before non-negative numbers, which Mid(...,2) drops. For example, sector
        ' 1, later 15.4 and radius 87.2 give "INC m1:15  r87".
        If raioShort < 0.5 Then
            shortcode.Text = shortcode.Text & " r0"
        Else
            shortcode.Text = shortcode.Text & " m" & Mid(sector.Text, 2)
            If laterShort > 0 Then shortcode.Text = shortcode.Text & ":" & Mid(Str(laterShort), 2)
            shortcode.Text = shortcode.Text & "  r" & Mid(Str(raioShort), 2)
        End If
    End Sub

    ''' <summary>
    ''' Starts at the current radius and rebuilds a point from the shown sector and cross distance.
    ''' It then converts that point forward again to find its sector, and shrinks the trial radius
    ''' by 0.02 km while the sector stays the same. The loop ends once the rebuilt point falls in
    ''' another sector or the radius drops below zero.
    ''' </summary>
    Sub DeMeRaioDentro()
        'goes for raio, rechnet 20 grid kleiner
        'ergebniss L2grad mit raioergebniss
        Dim DrehenAlfa As Double
        Dim raioS$ = ""
        'bildet numerische Variabel aus Betrag
        ' Textbox raio
        For n = 1 To Len(radius.Text)
            Dim character As String = Mid(radius.Text, n, 1)
            If character = "," Then character = "."
            raioS += character
        Next n
        Dim raioTest As Double = Val(raioS)
        ' Val("") is 0, so an empty radius still runs one pass with a zero-length side.
        While raioTest >= 0
            Dim sectorNumber As Integer = Val(sector.Text)
            ' Divides by 111.18 per degree, the scale convert writes, so raioTest = 111.18 gives 1 degree.
            Dim andreLeg As Double = raioTest * Math.Atan(1) / 111.18 / 45.0
            Dim minutesS$ = ""
            For n = 1 To Len(minutes.Text)
                Dim character As String = Mid(minutes.Text, n, 1)
                If character = "," Then character = "."
                minutesS += character
            Next n
            ' grundLeg is the cross distance as an angle, read from the minutes box on the same
            ' km-per-degree scale.
            Dim grundLeg As Double = Val(minutesS) * Math.Atan(1) / 111.18 / 45.0
            Dim cosGrundLeg As Double = Math.Cos(grundLeg)
            Dim cosDrehen As Double
            ' Solves the isosceles spherical triangle backwards. With two sides andreLeg and base
            ' grundLeg, cos(base) = cos²a + sin²a·cos(angle), so cosDrehen is the cosine of the
            ' apex angle; a zero side would divide by zero, so 1 is used instead.
            If Math.Sin(andreLeg) = 0 Then
                cosDrehen = 1
            Else
                cosDrehen = (cosGrundLeg - Math.Cos(andreLeg) * Math.Cos(andreLeg)) / (Math.Sin(andreLeg) * Math.Sin(andreLeg))
            End If
            ' Applies the arccos identity again; here the ±1 shortcut tests the base's cosine, so
            ' a zero cross distance gives an apex angle of 0.
            If cosGrundLeg = 1 Then
                DrehenAlfa = 0
            Else
                If cosGrundLeg = -1 Then
                    DrehenAlfa = 4 * Math.Atan(1)
                Else
                    DrehenAlfa = Math.Atan(-cosDrehen / Math.Sqrt(-cosDrehen * cosDrehen + 1)) + 2 * Math.Atan(1)
                End If
            End If
            Dim L2 As Double = DrehenAlfa * 45 / Math.Atan(1)
            ' Undoes the banding in convert by subtracting the apex angle from the sector's far
            ' edge; for example, sector 1 with an apex of 15 degrees gives L2grad 135. A sector
            ' outside 1 to 12 leaves L2grad at its previous value.
            If sectorNumber = 12 Then L2grad = 180 - L2
            If sectorNumber = 1 Then L2grad = 150 - L2
            If sectorNumber = 2 Then L2grad = 120 - L2
            If sectorNumber = 3 Then L2grad = 90 - L2
            If sectorNumber = 4 Then L2grad = 60 - L2
            If sectorNumber = 5 Then L2grad = 30 - L2
            If sectorNumber = 6 Then L2grad = -L2
            If sectorNumber = 7 Then L2grad = -L2 - 30
            If sectorNumber = 8 Then L2grad = -L2 - 60
            If sectorNumber = 9 Then L2grad = -L2 - 90
            If sectorNumber = 10 Then L2grad = -L2 - 120
            If sectorNumber = 11 Then L2grad = -L2 - 150
            L2rd = L2grad * Math.Atan(1) / 45.0
            'latitude Dummy rechnet 20 grid kleiner ers --raio--
            Dim BdummyKleiner As Double = raioTest / 111.18 'grad
            Dim bMitte As Double = (90 - BdummyKleiner) * Math.Atan(1) / 45.0
            ' Computes the destination point on the sphere. bMitte is 90 degrees minus the
            ' distance, and BgradBack = -arcsin(b_back), which equals arcsin(sin φ0·cos d − cos
            ' φ0·sin d·cos L2grad). For example, L2grad 180 with raioTest 111.18 gives the
            ' reference latitude plus 1 degree.
            Dim b_back As Double = Math.Cos(bMitte) * Math.Cos(poleLat * Math.Atan(1) / 45.0) * Math.Cos(L2rd)
            b_back = b_back - Math.Sin(poleLat * Math.Atan(1) / 45.0) * Math.Sin(bMitte)
            If b_back = 1 Then
                BgradBack = -2 * Math.Atan(1)
            Else
                If b_back = -1 Then
                    BgradBack = 2 * Math.Atan(1)
                Else
                    BgradBack = Math.Atan(-b_back / Math.Sqrt(-b_back * b_back + 1))
                End If
            End If
            BgradBack = BgradBack * 45 / Math.Atan(1)
            'longitude
            Dim cosDrehen_ As Double = -Math.Sin(poleLat * Math.Atan(1) / 45.0) * Math.Cos(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Cos(L2rd)
            cosDrehen_ = cosDrehen_ + Math.Sin(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Sin(L2rd)
            cosDrehen_ = cosDrehen_ - Math.Cos(poleLat * Math.Atan(1) / 45.0) * Math.Cos(poleLon * Math.Atan(1) / 45.0) * Math.Sin(bMitte)
            Dim sinDrehen_ As Double = -(Math.Sin(poleLat * Math.Atan(1) / 45.0) * Math.Sin(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Cos(L2rd))
            sinDrehen_ = sinDrehen_ - (Math.Cos(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Sin(L2rd))
            sinDrehen_ = sinDrehen_ - (Math.Cos(poleLat * Math.Atan(1) / 45.0) * Math.Sin(poleLon * Math.Atan(1) / 45.0) * Math.Sin(bMitte))
            If Math.Sqrt(cosDrehen_ * cosDrehen_ + sinDrehen_ * sinDrehen_) = 0 Then
                cosL2 = 1
            Else
                cosL2 = cosDrehen_ / Math.Sqrt(cosDrehen_ * cosDrehen_ + sinDrehen_ * sinDrehen_)
            End If
            If cosL2 = 1 Then
                L2 = 0
            Else
                If cosL2 = -1 Then
                    L2 = 4 * Math.Atan(1)
                Else
                    L2 = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) + 2 * Math.Atan(1)
                End If
            End If
            L2back = 180 - L2 * 45 / Math.Atan(1)
            If sinDrehen_ > 0 Then L2back = -L2back
            ' Feeds the rebuilt point through the same forward steps as convert, writing into the
            ' shared fields.
            latitude = BgradBack
            longitude = L2back
            poleLatRad = poleLat * Math.Atan(1) / 45.0
            poleLonRad = poleLon * Math.Atan(1) / 45.0
            deltaLonRad = (longitude - poleLon) * Math.Atan(1) / 45.0
            latRad = latitude * Math.Atan(1) / 45.0
            cosR = Math.Sin(latRad) * Math.Sin(poleLatRad) + Math.Cos(latRad) * Math.Cos(poleLatRad) * Math.Cos(deltaLonRad)
            If cosR = 1 Then
                Rrd = 0
            Else
                If cosR = -1 Then
                    Rrd = 4 * Math.Atan(1)
                Else
                    Rrd = Math.Atan(-cosR / Math.Sqrt(-cosR * cosR + 1)) + 2 * Math.Atan(1)
                End If
            End If
            If longitude = poleLon And latitude = poleLat Then
                Rrd = 0
                Rrdx = 0
            End If
            radiograu = Rrd * 45 / Math.Atan(1)
            ' Here the radius keeps two decimals (1111.8/100) rather than the three decimals
            ' written by convert.
            raio = Int(radiograu * 1111.8) / 100
            If Math.Sqrt(Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) * Math.Cos(poleLatRad) * Math.Sin(latRad) * (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) * Math.Sin(deltaLonRad)) = 0 Then
                cosL2 = 1
            Else
                cosL2 = (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) / Math.Sqrt((Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) * (Math.Cos(latRad) * Math.Sin(poleLatRad) * Math.Cos(deltaLonRad) - Math.Cos(poleLatRad) * Math.Sin(latRad)) + Math.Cos(latRad) * Math.Sin(deltaLonRad) * Math.Cos(latRad) * Math.Sin(deltaLonRad))
            End If
            If cosL2 = 1 Then
                L2rd = 0
            Else
                If cosL2 = -1 Then
                    L2rd = 4 * Math.Atan(1)
                Else
                    L2rd = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) + 2 * Math.Atan(1)
                End If
            End If
            L2grad = -L2rd * 45 / Math.Atan(1)
            If longitude > poleLon Or longitude < (poleLon - 180) Then L2grad = -L2grad
            ' Uses the same banding as convert, without latergrad; the last matching test wins.
            If L2grad >= 0 Then horaTest = 5
            If L2grad >= 30 Then horaTest = 4
            If L2grad >= 60 Then horaTest = 3
            If L2grad >= 90 Then horaTest = 2
            If L2grad >= 120 Then horaTest = 1
            If L2grad >= 150 Then horaTest = 12
            If L2grad < 0 Then horaTest = 6
            If L2grad <= -30 Then horaTest = 7
            If L2grad <= -60 Then horaTest = 8
            If L2grad <= -90 Then horaTest = 9
            If L2grad <= -120 Then horaTest = 10
            If L2grad <= -150 Then horaTest = 11
            If L2grad <= -180 Then horaTest = 12
            ' Compares with sector.Text rather than the starting L2grad, so the loop stops at the
            ' first 0.02 km step whose rebuilt point lands in a different sector.
            If horaTest <> Val(sector.Text) Then
                Exit While
            Else
                raioTest = raioTest - 0.02
            End If
        End While
    End Sub

    Sub ToMinSec()
        ' Math.Abs splits the size of the value; a southern or western value keeps its sign as a
        ' "-" before the degrees, e.g. -0.5 gives -0, 30 and 0.
        Dim grad% = Int(Math.Abs(Val(lat.Text)))
        LatD.Text = If(Val(lat.Text) < 0, "-", " ") & grad
        Dim gradLon% = Int(Math.Abs(Val(lon.Text)))
        LonD.Text = If(Val(lon.Text) < 0, "-", " ") & gradLon
        Dim controlDezimalLat# = Math.Abs(Val(lat.Text)) - grad
        Dim controlDezimalLon# = Math.Abs(Val(lon.Text)) - gradLon
        ' Minutes and seconds are truncated, not rounded, and seconds keep two decimals through
        ' Int(6000·…)/100; for example, 10.75 gives 10, 45 and 0.
        Dim ganzeDezimalLat% = Int(controlDezimalLat * 60)
        Dim ganzeDezimalLon% = Int(controlDezimalLon * 60)
        LatM.Text = Str(Int(controlDezimalLat * 60))
        LonM.Text = Str(Int(controlDezimalLon * 60))
        Dim fracDezimalLat# = Int(6000 * (controlDezimalLat * 60 - ganzeDezimalLat)) / 100
        LatS.Text = Str(fracDezimalLat)
        Dim fracDezimalLon# = Int(6000 * (controlDezimalLon * 60 - ganzeDezimalLon)) / 100
        LonS.Text = Str(fracDezimalLon)
    End Sub

    ''' <summary>
    ''' Works as the inverse of convert, driven by the sector, minutes and radius boxes. It rebuilds
    ''' the point by the same steps as the body of DeMeRaioDentro's loop and writes it to lat and
    ''' lon. It then runs DeMeRaioDentro and refreshes the D/M/S boxes.
    ''' </summary>
    Sub reconvert()
        Dim sectorNumber As Integer = Val(sector.Text)
        ' Val of an empty sector box is 0, so a cleared sector also returns the reference point
        ' here.
        If sectorNumber = 0 Then
            minutes.Text = ""
            radius.Text = ""
            lat.Text = Str(poleLat)
            lon.Text = Str(poleLon)
        Else
            Dim raioS$ = ""
            For n = 1 To Len(radius.Text)
                Dim character As String = Mid(radius.Text, n, 1)
                If character = "," Then character = "."
                raioS += character
            Next n
            Dim andreLeg As Double = Val(raioS) * Math.Atan(1) / 111.18 / 45.0
            Dim minutesS$ = ""
            For n = 1 To Len(minutes.Text)
                Dim character As String = Mid(minutes.Text, n, 1)
                If character = "," Then character = "."
                minutesS += character
            Next n
            Dim grundLeg As Double = Val(minutesS) * Math.Atan(1) / 111.18 / 45.0
            Dim cosGrundLeg As Double = Math.Cos(grundLeg)
            Dim cosDrehen As Double
            If Math.Sin(andreLeg) = 0 Then
                cosDrehen = 1
            Else
                cosDrehen = (cosGrundLeg - Math.Cos(andreLeg) * Math.Cos(andreLeg)) / (Math.Sin(andreLeg) * Math.Sin(andreLeg))
            End If
            Dim DrehenAlfa As Double
            If cosGrundLeg = 1 Then
                DrehenAlfa = 0
            Else
                If cosGrundLeg = -1 Then
                    DrehenAlfa = 4 * Math.Atan(1)
                Else
                    DrehenAlfa = Math.Atan(-cosDrehen / Math.Sqrt(-cosDrehen * cosDrehen + 1)) + 2 * Math.Atan(1)
                End If
            End If
            Dim L2 As Double = DrehenAlfa * 45 / Math.Atan(1)
            If sectorNumber = 12 Then L2grad = 180 - L2
            If sectorNumber = 1 Then L2grad = 150 - L2
            If sectorNumber = 2 Then L2grad = 120 - L2
            If sectorNumber = 3 Then L2grad = 90 - L2
            If sectorNumber = 4 Then L2grad = 60 - L2
            If sectorNumber = 5 Then L2grad = 30 - L2
            If sectorNumber = 6 Then L2grad = -L2
            If sectorNumber = 7 Then L2grad = -L2 - 30
            If sectorNumber = 8 Then L2grad = -L2 - 60
            If sectorNumber = 9 Then L2grad = -L2 - 90
            If sectorNumber = 10 Then L2grad = -L2 - 120
            If sectorNumber = 11 Then L2grad = -L2 - 150
            'Teilstreck---------END
            L2rd = L2grad * Math.Atan(1) / 45.0
            Dim BdummyKleiner As Double = Val(raioS) / 111.18 'grad
            Dim bMitte As Double = (90 - BdummyKleiner) * Math.Atan(1) / 45.0
            Dim b_back As Double = Math.Cos(bMitte) * Math.Cos(poleLat * Math.Atan(1) / 45.0) * Math.Cos(L2rd)
            b_back = b_back - Math.Sin(poleLat * Math.Atan(1) / 45.0) * Math.Sin(bMitte)
            If b_back = 1 Then
                BgradBack = -2 * Math.Atan(1)
            Else
                If b_back = -1 Then
                    BgradBack = 2 * Math.Atan(1)
                Else
                    BgradBack = Math.Atan(-b_back / Math.Sqrt(-b_back * b_back + 1))
                End If
            End If
            BgradBack = BgradBack * 45 / Math.Atan(1)
            'longitude
            Dim cosDrehen_ As Double = -Math.Sin(poleLat * Math.Atan(1) / 45.0) * Math.Cos(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Cos(L2rd)
            cosDrehen_ = cosDrehen_ + Math.Sin(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Sin(L2rd)
            cosDrehen_ = cosDrehen_ - Math.Cos(poleLat * Math.Atan(1) / 45.0) * Math.Cos(poleLon * Math.Atan(1) / 45.0) * Math.Sin(bMitte)
            Dim sinDrehen_ As Double = -(Math.Sin(poleLat * Math.Atan(1) / 45.0) * Math.Sin(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Cos(L2rd))
            sinDrehen_ = sinDrehen_ - (Math.Cos(poleLon * Math.Atan(1) / 45.0) * Math.Cos(bMitte) * Math.Sin(L2rd))
            sinDrehen_ = sinDrehen_ - (Math.Cos(poleLat * Math.Atan(1) / 45.0) * Math.Sin(poleLon * Math.Atan(1) / 45.0) * Math.Sin(bMitte))

            If Math.Sqrt(cosDrehen_ * cosDrehen_ + sinDrehen_ * sinDrehen_) = 0 Then
                cosL2 = 1
            Else
                cosL2 = cosDrehen_ / Math.Sqrt(cosDrehen_ * cosDrehen_ + sinDrehen_ * sinDrehen_)
            End If
            If cosL2 = 1 Then
                L2 = 0
            Else
                If cosL2 = -1 Then
                    L2 = 4 * Math.Atan(1)
                Else
                    L2 = Math.Atan(-cosL2 / Math.Sqrt(-cosL2 * cosL2 + 1)) + 2 * Math.Atan(1)
                End If
            End If
            L2back = 180 - L2 * 45 / Math.Atan(1)
            If sinDrehen_ > 0 Then L2back = -L2back
            ' Str puts a leading space before non-negative values; Val skips that space when these
            ' boxes are read back.
            lat.Text = Str(BgradBack)
            lon.Text = Str(L2back)
        End If
        ' After the zero-sector branch the radius box is empty, so DeMeRaioDentro starts at 0 km
        ' and makes one pass.
        DeMeRaioDentro()
        ToMinSec()
    End Sub

    ''' <summary>
    ''' Focusing a decimal box wipes it, its D/M/S boxes and every result box, and sets modus to
    ''' "dez", so the next converta derives D/M/S from what is typed here. Clearing the results
    ''' keeps old sector and distance figures from showing beside new input.
    ''' </summary>
    Private Sub lat_GotFocus(sender As Object, e As EventArgs) Handles lat.GotFocus
        LatD.Text = ""
        LatM.Text = ""
        LatS.Text = ""
        lat.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "dez"
        shortcode.Text = ""
    End Sub

    Private Sub lon_GotFocus(sender As Object, e As EventArgs) Handles lon.GotFocus
        LonD.Text = ""
        LonM.Text = ""
        LonS.Text = ""
        lon.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "dez"
        shortcode.Text = ""
    End Sub

    ''' <summary>
    ''' Focusing a D/M/S box clears only that box, the decimal box it feeds and the results, keeping
    ''' the other D/M/S fields. It sets modus so that converta rebuilds the decimal value from them.
    ''' </summary>
    Private Sub LatD_GotFocus(sender As Object, e As EventArgs) Handles LatD.GotFocus
        LatD.Text = ""
        lat.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        shortcode.Text = ""
        modus = "MinSek"
    End Sub

    Private Sub LatM_GotFocus(sender As Object, e As EventArgs) Handles LatM.GotFocus
        LatM.Text = ""
        lat.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LatS_GotFocus(sender As Object, e As EventArgs) Handles LatS.GotFocus
        LatS.Text = ""
        lat.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LonD_GotFocus(sender As Object, e As EventArgs) Handles LonD.GotFocus
        LonD.Text = ""
        lon.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LonM_GotFocus(sender As Object, e As EventArgs) Handles LonM.GotFocus
        LonM.Text = ""
        lon.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub LonS_GotFocus(sender As Object, e As EventArgs) Handles LonS.GotFocus
        LonS.Text = ""
        lon.Text = ""
        sector.Text = ""
        minutes.Text = ""
        radius.Text = ""
        modus = "MinSek"
        shortcode.Text = ""
    End Sub

    Private Sub sector_GotFocus(sender As Object, e As EventArgs)
    End Sub

    Private Sub minutes_GotFocus(sender As Object, e As EventArgs)
    End Sub

    Private Sub radius_GotFocus(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Shows the system time as text on each tick of the timer started at load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        hora.Text = TimeString
    End Sub

    Private Sub hemisferio_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub EastWest_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub minutes_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub userID_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub shortcode_Click(sender As Object, e As EventArgs) Handles shortcode.Click

    End Sub
End Class
