''' <summary>
''' Finds the point reached by travelling a given distance in nautical miles along a true course
''' from a start position, using spherical great-circle formulas. Inputs and outputs mark
''' hemispheres with letters, with west counted positive. The flag selects latitude (1) or longitude
''' (2), so callers wanting both coordinates call it twice.
''' </summary>
Module DestinationCoordinates

    Function funcDetermineCoordinatesGivenRadialandDistance(ByVal lat1ds As String, ByVal lon1ds As String, ByVal tcds As String, ByVal dnms As String, ByVal LatLonFlag As Integer)
        Dim lat1, lon1, lat2, lon2, d, tc0, b As Double
        Dim storeDecimal As Integer
        Dim charIndex As Integer
        Dim LatitudeString, LongitudeString As String
        Dim strlength As Integer

        ' Letters become signs, so "N12.5" parses as 12.5 and "E30" as -30.
        lat1ds = Replace(lat1ds, "N", "")
        lat1ds = Replace(lat1ds, "S", "-")
        lon1ds = Replace(lon1ds, "W", "")
        lon1ds = Replace(lon1ds, "E", "-")

        lat1 = CDbl(lat1ds)
        lon1 = CDbl(lon1ds)
        tc0 = CDbl(tcds)
        b = CDbl(dnms)
        ' One nautical mile is one arc-minute, so the divisor (10800/pi) turns miles into radians
        ' of arc; 60 nm gives about 0.01745, one degree.
        d = b / 3437.746771


        lat1 = lat1 * Math.PI / 180
        lon1 = lon1 * Math.PI / 180
        tc0 = tc0 * Math.PI / 180

        lat2 = Math.Asin(Math.Sin(lat1) * Math.Cos(d) + Math.Cos(lat1) * Math.Sin(d) * Math.Cos(tc0))
        ' VB's Mod keeps the sign of the dividend, so a full turn is added before the second Mod to
        ' keep the result between -pi and pi across the 180th meridian.
        lon2 = ((lon1 - Math.Asin(Math.Sin(tc0) * Math.Sin(d) / Math.Cos(lat1)) + Math.PI) Mod (2 * Math.PI) + 2 * Math.PI) Mod (2 * Math.PI) - Math.PI


        'Convert Back to Degrees and String
        lat2 = lat2 * 180 / Math.PI
        lon2 = lon2 * 180 / Math.PI


        LatitudeString = CStr(lat2)
        LongitudeString = CStr(lon2)

        ' Positive longitude becomes W, matching the input convention, and the minus sign is
        ' dropped once a letter carries it.
        If lat2 >= 0 Then
            LatitudeString = "N" & LatitudeString
        Else
            LatitudeString = "S" & LatitudeString
            LatitudeString = Replace(LatitudeString, "-", "")
        End If
        If lon2 >= 0 Then
            LongitudeString = "W" & LongitudeString
        Else
            LongitudeString = "E" & LongitudeString
            LongitudeString = Replace(LongitudeString, "-", "")
        End If

        strlength = Len(LatitudeString)
        ' Finds the first "." (ASCII 46), then keeps six digits after it by truncation, so
        ' "N12.3456789" becomes "N12.345678".
        For charIndex = 1 To strlength
            If Asc(Mid(LatitudeString, charIndex, 1)) = 46 Then
                storeDecimal = charIndex
                Exit For
            End If
        Next
        LatitudeString = Mid(LatitudeString, 1, storeDecimal + 6)


        strlength = Len(LongitudeString)
        For charIndex = 1 To strlength
            If Asc(Mid(LongitudeString, charIndex, 1)) = 46 Then
                storeDecimal = charIndex
                Exit For
            End If
        Next
        LongitudeString = Mid(LongitudeString, 1, storeDecimal + 6)


        If LatLonFlag = 1 Then
            Return LatitudeString
        ElseIf LatLonFlag = 2 Then
            Return LongitudeString
        End If
    End Function

End Module
