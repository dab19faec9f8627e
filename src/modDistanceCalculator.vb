' Converts between Maidenhead grid locators, decimal degrees and degree-minute-second values, and
' works out the short and long great-circle paths between two locations. strucLocation keeps its
' three forms in step: each Update method takes one form as the source and rebuilds the other two
' through this module's conversion functions. Calculate reads only the decimal degrees of each
' location, so those must be current before it is called. Calculate, LatLongToLocator and
' LocatorToDegrees do not throw; they return False and put the exception message in ErrMsg.
Imports System.Math
Module modDistanceCalculator

    Friend Structure strucLocation
        Dim LatitudeDegrees As Double
        Dim LatitudeDMS As strucDMS
        Dim LongitudeDegrees As Double
        Dim LongitudeDMS As strucDMS
        Dim Locator As String
        Sub UpdateFromLocator()
            ' If Locator is invalid, LocatorToDegrees fails before assigning anything, so the
            ' degree fields keep their old values and the DMS fields are rebuilt from them.
            LocatorToDegrees(Locator, LatitudeDegrees, LongitudeDegrees) : LatitudeDMS = DegToDMS(LatitudeDegrees) : LongitudeDMS = DegToDMS(LongitudeDegrees)
        End Sub
        Sub UpdateFromDegrees()
            LatitudeDMS = DegToDMS(LatitudeDegrees) : LongitudeDMS = DegToDMS(LongitudeDegrees) : LatLongToLocator(LatitudeDegrees, LongitudeDegrees, Locator)
        End Sub
        Sub UpdateFromDMS()
            LatitudeDegrees = DMStoDeg(LatitudeDMS) : LongitudeDegrees = DMStoDeg(LongitudeDMS) : LatLongToLocator(LatitudeDegrees, LongitudeDegrees, Locator)
        End Sub
    End Structure

    Friend Structure strucPath
        Dim Miles As Double
        Dim Kilometers As Double
        Dim Bearing As Double
        Sub MilesToKilometers()
            ' 63360 is inches per mile and 39370 is roughly inches per kilometre; the result is
            ' rounded to one decimal, e.g. 10 miles gives 160.93 tenths, so 16.1 km. Round uses
            ' banker's rounding on exact halves.
            Kilometers = Round(10 * 63360 * Miles / 39370) / 10
        End Sub
        Sub KilometersToMiles()
            Miles = Round(10 * 39370 * Kilometers / 63360) / 10
        End Sub
    End Structure

    Friend Structure strucDMS
        Dim D As Integer
        Dim M As Integer
        Dim S As Double
    End Structure

    Friend Function Calculate(Location1 As strucLocation, Location2 As strucLocation, ByRef Path1 As strucPath, ByRef Path2 As strucPath, Optional ByRef ErrMsg As String = "") As Boolean
        Try

            Dim LatRad1 As Double = DegToRad(Location1.LatitudeDegrees)
            Dim LngRad1 As Double = DegToRad(Location1.LongitudeDegrees)
            Dim LatRad2 As Double = DegToRad(Location2.LatitudeDegrees)
            Dim LngRad2 As Double = DegToRad(Location2.LongitudeDegrees)

            Dim dLng As Double = LngRad2 - LngRad1

            ' Great-circle angle in radians by the spherical law of cosines. Rounding can put the
            ' cosine just past 1 for one point twice (or -1 for antipodes), where Acos gives NaN.
            Dim ArcDist As Double = Acos(Max(-1, Min(1, Sin(LatRad1) * Sin(LatRad2) + Cos(LatRad1) * Cos(LatRad2) * Cos(dLng))))
            ' 6371 km is the mean Earth radius. Path1 is the short way round, and Path2 is the
            ' rest of the circle; for example, an arc of 1 radian gives 6371 km and 6371 × (2π −
            ' 1) ≈ 33659 km.
            Path1.Kilometers = 6371 * ArcDist
            Path1.KilometersToMiles()
            Path2.Kilometers = 6371 * (2 * PI - ArcDist)
            Path2.KilometersToMiles()

            ' Y and X are the atan2 components of the initial bearing from Location1 toward
            ' Location2.
            Dim Y As Double = Sin(dLng) * Cos(LatRad2)
            Dim X As Double = Cos(LatRad1) * Sin(LatRad2) - Sin(LatRad1) * Cos(LatRad2) * Cos(dLng)
            ' Atan2 returns −180 to 180 degrees, so adding 360 and taking Mod 360 maps it to
            ' compass form; for example, −90 becomes 270.
            Path1.Bearing = Round((RadToDeg(Atan2(Y, X)) + 360) Mod 360)
            ' The long path leaves in the opposite direction, so its bearing is the short one
            ' reversed; for example, 270 becomes 90.
            Path2.Bearing = (Path1.Bearing + 180) Mod 360

            Return True
        Catch ex As Exception
            ErrMsg = ex.Message
            Return False
        End Try
    End Function

    Friend Function DegToDMS(dblDegrees As Double) As strucDMS
        Dim DecVal As Double
        DecVal = Abs(dblDegrees)

        With DegToDMS
            .D = Int(DecVal)
            Dim DecMin As Double = 60 * (DecVal - .D)
            .M = Int(DecMin)
            .S = 60 * (DecMin - .M)
            ' Floating-point error can leave seconds at exactly 60, which would display as an
            ' impossible value, so they are clamped just below.
            If .S = 60 _
                Then .S = 59.99
        End With

        ' The sign is kept on all three parts, so a value between -1 and 0 keeps it, and DMStoDeg
        ' reads it back from any of them.
        If dblDegrees < 0 _
            Then DegToDMS.D = -1 * DegToDMS.D : DegToDMS.M = -1 * DegToDMS.M : DegToDMS.S = -1 * DegToDMS.S
    End Function

    Friend Function DegToRad(dblDeg As Double) As Double
        DegToRad = (2 * PI * dblDeg) / 360
    End Function

    Friend Function DMStoDeg(DMS As strucDMS) As Double
        Dim DecVal As Double = Abs(DMS.D) + Abs(DMS.M) / 60 + Abs(DMS.S) / 3600
        ' DegToDMS negates all three parts, but any single negative part is enough to make the
        ' result negative; for example, D=0 and M=−30 gives −0.5.
        If DMS.D < 0 Or DMS.M < 0 Or DMS.S < 0 _
            Then DecVal = -1 * DecVal
        DMStoDeg = DecVal
    End Function

    Friend Function DMStoRad(DMS As strucDMS) As Double
        DMStoRad = DegToRad(DMStoDeg(DMS))
    End Function

    Friend Function HaveHomeLocation() As Boolean
        ' A setting of −500 or below acts as the "not set" marker, since real coordinates never go
        ' that low.
        HaveHomeLocation = ((My.Settings.HomeLatitude > -500) And (My.Settings.HomeLongitude > -500))
    End Function

    Friend Function IsValidLocator(strLocator As String) As Boolean
        ' Four characters give a field and square, and six add a subsquare. Both letter cases are
        ' listed, so either case matches.
        IsValidLocator = ((strLocator Like "[A-Ra-r][A-Ra-r]##") Or (strLocator Like "[A-Ra-r][A-Ra-r]##[A-Ra-x][A-Ra-x]"))
    End Function

    Friend Function LatLongToLocator(dblLat As Double, dblLng As Double, ByRef strLocator As String, Optional ByRef ErrMsg As String = "") As Boolean
        Try
            'First determine field latitude
            ' with each field covering 10 degrees
            Dim Fa, Sa, Ea As String
            ' At exactly 90° the field index would be 18, one past R, so the top cell R9x is used
            ' instead. For example, 51.5° gives 141.5, which yields field O, square 1 and
            ' remainder 0.5, so Int(30/2.5)=12 gives subsquare m.
            If dblLat = 90 Then
                Fa = "R" : Sa = "9" : Ea = "x"
            Else
                Dim dblT As Double = 90 + dblLat
                Dim I As Integer = Int(dblT / 10)
                Fa = Chr(I + 65)
                dblT = dblT - 10 * I
                Dim J As Integer = Int(dblT / 1)
                Sa = Chr(J + 48)
                dblT = dblT - 1 * J
                Dim K As Integer = Int(60 * dblT / 2.5)
                Ea = Chr(K + 97)
            End If
            'Second determine field longitude
            ' with each field covering 20 degrees
            Dim Fo, So, Eo As String
            If dblLng = 180 Then
                Fo = "R" : So = "9" : Eo = "x"
            Else
                ' Longitude works the same way with 20° fields, 2° squares and 5′ subsquares; for
                ' example, −0.1° gives 179.9, which yields I, 9 and 1.9, so Int(114/5)=22 gives w.
                Dim dblT As Double = 180 + dblLng
                Dim I As Integer = Int(dblT / 20)
                Fo = Chr(I + 65)
                dblT = dblT - 20 * I
                Dim J As Integer = Int(dblT / 2)
                So = Chr(J + 48)
                dblT = dblT - 2 * J
                Dim K As Integer = Int(60 * dblT / 5)
                Eo = Chr(K + 97)
            End If

            ' Longitude comes first in each pair, so the examples above give IO91wm.
            strLocator = Fo & Fa & So & Sa & Eo & Ea

            Return True
        Catch ex As Exception
            ErrMsg = ex.Message
            Return False
        End Try
    End Function

    Public Function LocatorToDegrees(strLocator As String, ByRef dblLat As Double, ByRef dblLng As Double, Optional ByRef ErrMsg As String = "") As Boolean
        Try
            If Not IsValidLocator(strLocator) Then Throw New ApplicationException("Invalid locator string.")

            Dim strF1 As String = UCase(Mid(strLocator, 1, 1))
            Dim strF2 As String = UCase(Mid(strLocator, 2, 1))
            Dim strS1 As String = Mid(strLocator, 3, 1)
            Dim strS2 As String = Mid(strLocator, 4, 1)

            Dim lat1 As Integer = Asc(strF2) - 65
            dblLat = (10 * lat1) + (1 * (Asc(strS2) - 48))

            Dim lng1 As Integer = Asc(strF1) - 65
            dblLng = (20 * lng1) + (2 * (Asc(strS1) - 48))

            ' Both branches return the centre of the cell, not its corner. For example, IO91wm
            ' gives 141 + 12.5 × 2.5/60 ≈ 141.52 for latitude and 178 + 22.5 × 5/60 = 179.875 for
            ' longitude.
            If strLocator.Length = 4 Then
                dblLat += 0.5
                dblLng += 1
            Else
                Dim strE1 As String = LCase(Mid(strLocator, 5, 1))
                Dim strE2 As String = LCase(Mid(strLocator, 6, 1))
                Dim lat2 As Integer = Asc(strE2) - 97
                dblLat += (2.5 * (lat2 + 0.5) / 60)
                Dim lng2 As Integer = Asc(strE1) - 97
                dblLng += (5 * (lng2 + 0.5) / 60)
            End If

            ' The grid counts from 90°S and 180°W, so subtracting moves back to signed degrees,
            ' giving about 51.52 and −0.125.
            dblLat -= 90
            dblLng -= 180

            Return True
        Catch ex As Exception
            ErrMsg = ex.Message
            Return False
        End Try
    End Function

    Friend Function RadToDeg(Rad As Double, Optional ByRef DMS As strucDMS = Nothing) As Double
        Dim DecVal As Double
        DecVal = (180 * Rad) / PI

        Dim D, M As Integer, S As Double
        ' Int rounds down, so negative angles put the sign only on D, with M and S positive; for
        ' example, −0.5° gives D=−1, M=30, S=0. DegToDMS uses a different sign convention.
        D = Int(DecVal)
        Dim DecMin As Double = 60 * (DecVal - D)
        M = Int(DecMin)
        S = 60 * (DecMin - M)

        If Not IsNothing(DMS) Then
            DMS.D = D
            DMS.M = M
            DMS.S = S
        End If

        RadToDeg = DecVal
    End Function

End Module
