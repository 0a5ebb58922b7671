' Computes the sun's azimuth and elevation from a latitude, longitude, time zone, clock time and
' month/day typed into a form, and shows the results in degrees. Calculate validates each text
' box, turns the date into a day angle and solar declination, and turns the clock time into an
' hour angle. It then uses P2C and C2P to convert between angles and unit vectors and rotate that
' vector by the colatitude into the local frame. The sign of the final vertical component picks
' the status text.
Imports System.Math
Public Class SunPosition

    'Catalog of Data Definitions: SunAngle (with Beginning at 0 Azz
    '----------------------------------
    'DR              Factor for Conversion from Radians to Degrees
    '
    Public Const DR As Double = 180 / PI

    '
    'Terminate program
    '
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        Application.Exit()

    End Sub

    Private Sub SunAngle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enter runs Calculate through cmdGo and Escape runs cmdExit, so the form works without
        ' the mouse.
        AcceptButton = cmdGo
        CancelButton = cmdExit
    End Sub

    ''' <summary>
    ''' Multiplies by PI/180, so 90 becomes PI/2; DR is the reverse factor used by DegOut.
    ''' </summary>
    Public Function Cvt2Radians(ByVal dDeg As Double) As Double
        'Convert Degrees to Radians
        Cvt2Radians = dDeg * PI / 180

    End Function

    Private Sub Calculate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        '
        'Verify and extract user inputs
        'Convert to needed units
        '
        If Not IsNumeric(txtLat.Text) Then
            ' Each input is checked as numeric, converted, then range-checked; the first failure
            ' shows its message and leaves before any calculation, so no output field changes.
            ' Fractional hours, minutes, months and days pass both checks.
            MsgBox("Latitude must be numeric and a decimal value from 0 to 90")
            Exit Sub
        End If
        Dim dLatDeg As Double = CType(txtLat.Text, Double)
        If dLatDeg < 0 Or dLatDeg > 90.0 Then
            MsgBox("Latitude must be numeric and a decimal value from 0 to 90")
            Exit Sub
        End If
        Dim dLatRad As Double = Cvt2Radians(dLatDeg)
        '
        If Not IsNumeric(txtLong.Text) Then
            MsgBox("Longitude must be numeric and a decimal value from -180 to +180")
            Exit Sub
        End If
        Dim dLonDeg As Double = CType(txtLong.Text, Double)
        If dLonDeg < -180 Or dLonDeg > 180 Then
            MsgBox("Longitude must be numeric and a decimal value from -180 to +180")
            Exit Sub
        End If
        Dim dLonRad As Double = Cvt2Radians(dLonDeg)

        If Not IsNumeric(txtTZ.Text) Then
            MsgBox("Time Zone must be numeric and a value from -12 to +12")
            Exit Sub
        End If
        Dim dTZ As Double = CType(txtTZ.Text, Double)
        If dTZ < -12 Or dTZ > 12 Then
            MsgBox("Time Zone must be numeric and a value from -12 to +12")
            Exit Sub
        End If

        If Not IsNumeric(txtHR.Text) Then
            MsgBox("Hour value must be numeric and an integer value from 0 to 23")
            Exit Sub
        End If
        Dim dHour As Double = CType(txtHR.Text, Double)

        If dHour < 0 Or dHour > 23 Then
            MsgBox("Hour value must be numeric and an integer value from 0 to 23")
            Exit Sub
        End If

        If Not IsNumeric(txtMIN.Text) Then
            MsgBox("Minute value must be numeric and a integer value from 0 to 59")
            Exit Sub
        End If
        Dim dMin As Double = CType(txtMIN.Text, Double)

        If dMin < 0 Or dMin > 59 Then
            MsgBox("Minute value must be numeric and a integer value from 0 to 59")
            Exit Sub
        End If

        If Not IsNumeric(txtMonth.Text) Then
            MsgBox("Month value must be numeric and a integer value from 1 to 12")
            Exit Sub
        End If
        Dim dMonth As Double = CType(txtMonth.Text, Double)

        If dMonth < 1 Or dMonth > 12 Then
            MsgBox("Month value must be numeric and a integer value from 1 to 12")
            Exit Sub
        End If

        If Not IsNumeric(txtDay.Text) Then
            MsgBox("Day value must be numeric and a integer value from 1 to 31 (month appropriate)")
            Exit Sub
        End If
        Dim dDay As Double = CType(txtDay.Text, Double)

        If dDay < 1 Or dDay > 31 Then
            MsgBox("Day value must be numeric and a integer value from 1 to 31 (month appropriate)")
            Exit Sub
        End If

        'Calculation Algorithm

        Dim dPi2 As Double = 2 * PI
        ' Hour angle advances 2*PI per 24 hours, so noon with zero time zone, minutes and
        ' longitude gives PI before dWiR is added.
        Dim dDegHrs As Double = dPi2 / 24   'Hr Angle Rad per Hour
        Dim dDaysYr As Double = 365         'Days in Year (no Leap Yr adj)
        Dim dDegYr As Double = 360
        Dim dAi As Double = dPi2 / dDaysYr  'Day Angle Rad per Day
        Dim dReff As Double = -23.45        'Ref Lat of Earth for Winter Solstice
        Dim dDayAngWSR As Double = 10 * dAi
        Dim dSinReff As Double = Sin(dReff * dPi2 / dDegYr)
        Dim dCosReff As Double = Cos(dReff * dPi2 / dDegYr)
        Dim dEccen As Double = 0.0334
        Dim dDayAngSSR As Double = 12 * dAi
        ' The colatitude (PI/2 minus latitude) is the tilt applied later to move from the
        ' equatorial frame to the local one.
        Dim dPe As Double = dPi2 / 4 - dLatRad
        Dim dymNi As Double
        Dim dNi As Double
        Dim dYmNiD As Double
        Dim dWiR As Double
        Dim dDect As Double
        Dim dSinDect As Double
        Dim dDecR As Double
        Dim dTimSim As Double
        Dim dX, dY, dZ As Double
        Dim dAz, dEl As Double

        '
        ' Calculate Index of Day from Month/Day Inputs
        ' Calculate Day Angle
        ' Including Eccentricity of Orbit Adjustment
        ' Correcting for Summer/Winter Opposition of Solstice
        '
        dymNi = (Int(30.6 * ((dMonth + 9) Mod 12) + 58.5 + dDay) Mod dDaysYr)
        ' Worked trace: month 3 day 1 gives (3+9) Mod 12 = 0, Int(58.5+1) = 59, so dymNi = 59;
        ' month 1 day 1 gives Int(306+58.5+1) = 365, which Mod 365 wraps to 0.
        dNi = dAi * dymNi + dDayAngWSR
        dYmNiD = dNi + dEccen * Sin(dNi - dDayAngSSR)
        '
        ' Agreggate Declination of Sun on Ecliptic Path
        '
        dDect = (dNi - Atan(Tan(dYmNiD) / dCosReff)) / PI
        ' Int(dDect + 0.5) is the nearest integer rounded half up, so dWiR lies in [-PI/2, PI/2)
        ' and only the fractional part of dDect is added as a time correction.
        dWiR = PI * (dDect - Int(dDect + 0.5)) '

        '
        ' Get Lat/Lon Sphere Declination for Date-Time
        '
        dSinDect = dSinReff * Cos(dYmNiD)
        ' dSinReff is negative, so when dYmNiD is 0 the declination is -23.45 degrees in radians.
        dDecR = Asin(dSinDect)       '
        '
        ' Determine Sidereal Time Interval
        '
        dTimSim = (dHour - dTZ + dMin / 60) * dDegHrs + dWiR + dLonRad

        '
        'Provide Angle Output for Sun's Path in Time Interval (Clock Orientation)
        '
        Call P2C(dTimSim, dDecR, dX, dY, dZ)
        ' The axes are passed as (Y, Z, X), so the azimuth from C2P is measured in the Y-Z plane;
        ' subtracting dPe and converting back in the same order rotates the vector about X by the
        ' colatitude.
        Call C2P(dY, dZ, dX, dAz, dEl)

        Call P2C(dAz - dPe, dEl, dY, dZ, dX)

        'Sun Status
        If dZ < 0 Then lblStatus.Text = "Sun Below Horizon"
        ' Exactly one of these three tests matches any finite dZ; an exact zero is rare with
        ' floating point.
        If dZ = 0 Then lblStatus.Text = "Sunset/Sunrise"
        If dZ > 0 Then lblStatus.Text = "Sun Shining"

        Call C2P(dX, dY, dZ, dAz, dEl)

        '
        'Transfer to short output fields
        '
        txtSunAZ.Text = DegOut(dAz)
        txtSunEl.Text = DegOut(dEl)

    End Sub
    '
    'Compute the angle, given input cosine and sine (multiple quadrant solution)
    '
    Public Function Ang(ByVal dX As Double, _
                        ByVal dY As Double) As Double
        ' Sign picks the quadrant: positive dX gives Atan(dY/dX) in (-PI/2, PI/2), negative adds
        ' PI, and zero returns plus or minus PI/2, or 0 when dY is also 0, so the result lies in
        ' (-PI/2, 3PI/2].
        Select Case Sign(dX)
            Case 1
                Ang = Atan(dY / dX)
            Case -1
                Ang = Atan(dY / dX) + PI
            Case Else
                Ang = Sign(dY) * PI / 2
        End Select
    End Function

    '
    'Cartesian to Polar Conversion Routine
    '
    Public Sub C2P(ByVal dX As Double, _
                   ByVal dY As Double, _
                   ByVal dZ As Double, _
                   ByRef dAZ As Double, _
                   ByRef dEL As Double)

        ' The horizontal length is never negative, so elevation stays within [-PI/2, PI/2].
        dEL = Ang(Sqrt(dX * dX + dY * dY), dZ)

        ' Arguments are (dY, dX), matching P2C where Y holds the cosine term and X the sine term;
        ' shifting by PI maps the result into [0, 2*PI) and cancels the minus sign P2C applies.
        Dim dTAN = Ang(dY, dX)
        If dTAN < PI Then
            dAZ = dTAN + PI
        Else
            dAZ = dTAN - PI
        End If


    End Sub

    '
    'Convert Radians to Degrees (; for output boxes)
    '
    Public Function DegOut(ByVal dX As Double) As String
        ' Output keeps one decimal place followed by a degree sign, for example PI/2 becomes
        ' 90.0°.
        DegOut = Format(dX * DR, "###.0°")

    End Function
    '
    'Polar to Cartesian Conversion Routine
    '
    Public Sub P2C(ByVal dAZ As Double, _
                   ByVal dEL As Double, _
                   ByRef dX As Double, _
                   ByRef dY As Double, _
                   ByRef dZ As Double)


        dZ = Sin(dEL)
        ' The negated cosine makes P2C and C2P inverses: P2C with azimuth a gives a vector that
        ' C2P returns as a again.
        Dim dYSTH As Double = -Cos(dEL)
        dX = dYSTH * Sin(dAZ)
        dY = dYSTH * Cos(dAZ)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the help address in the help viewer with this form as its parent.
        Help.ShowHelp(Me, "http://www.prinolix.example/")
    End Sub

    Private Sub Pos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pos.Click
        ' Show opens the positions form without blocking, so this form stays usable.
        positions.Show()
    End Sub


End Class
