Module ConvertCoordinates

    ' ================================================================
    ' Name:         funcConvertCoordinates
    ' Inputs:       Single string. 
    ' Returns:      Single string.

    ' Description:  Takes one argument, an input coordinate as a string, 
    '               and converts it to a recognizable coordinate for this
    '               program. This routine is very flexible. Inputs such
    '               as: 71:23.5, 71:23-5, 71:23 5, 71:23;5, 71:23,5,
    '               or DMS input 71:23:30, 71:23-30,71:23 30,71:23;30,
    '               71:23,30 are handled and the input is converted
    '               to decimal degrees.

    ' ================================================================
    Public Function funcConvertCoordinates(ByVal strInitial As String)

        Dim nLen As Integer
        Dim nColonPosition1 As Integer
        Dim nColonPosition2 As Integer
        Dim nDegreesPosition As Integer
        Dim nMinutesPosition As Integer
        Dim sDegrees As String
        Dim sMinutesMinutes As String
        Dim sMinutesDegreesHundrethsOfDegree As String
        Dim sMinutesSeconds As String
        Dim sCoordinate As String
        Dim dbMinutesOfMinute As Double
        Dim dbMinutesMinutes As Double
        Dim dbMinutesSeconds As Double
        Dim dbMinutesDegrees As Double
        Dim nCount As Integer
        Dim strTemp As String

        ' --- 
        ' --- Get rid of any funky characters that might be in the field
        ' --- 
        strInitial = Trim(strInitial)
        strInitial = Replace(strInitial, ";", ":")
        strInitial = Replace(strInitial, "*", ":")
        ' A leading minus is the sign, not a separator.
        strInitial = Microsoft.VisualBasic.Left(strInitial, 1) & Replace(Mid(strInitial, 2), "-", ":")
        strInitial = Replace(strInitial, "'", ":")
        strInitial = Replace(strInitial, """", ":")
        strInitial = Replace(strInitial, Chr(145), ":")
        strInitial = Replace(strInitial, Chr(146), ":")
        strInitial = Replace(strInitial, Chr(147), ":")
        strInitial = Replace(strInitial, Chr(148), ":")
        strInitial = Replace(strInitial, " ", ":")
        ' Each pass halves a run of colons, so ten passes collapse any run the separator
        ' replacements can realistically produce.
        For nCount = 1 To 10
            strInitial = Replace(strInitial, "::", ":")
        Next

        ' --- 
        ' --- If last character is a colon, get rid of it!
        ' --- 
        If Microsoft.VisualBasic.Right(strInitial, 1) = ":" Then
            nLen = Len(strInitial)
            strInitial = Microsoft.VisualBasic.Left(strInitial, nLen - 1)
        End If

        nLen = Len(strInitial)
        nColonPosition1 = 0
        For nCount = 1 To nLen
            strTemp = Mid(strInitial, nCount, 1)
            If Asc(strTemp) = 58 Then
                nColonPosition1 = nColonPosition1 + 1
            End If
        Next

        ' --- Process degrees only
        If nColonPosition1 = 0 Then
            sCoordinate = strInitial
        End If

        ' --- Process degrees and minutes
        If nColonPosition1 = 1 Then

            ' --- Extract degrees as a string
            For nCount = 1 To nLen
                ' With exactly one colon, the last match found is that colon.
                If Asc(Mid(strInitial, nCount, 1)) = 58 Then
                    nDegreesPosition = nCount
                End If
            Next
            sDegrees = Microsoft.VisualBasic.Left(strInitial, nDegreesPosition - 1)

            ' --- Extract minutes and convert to a double
            sMinutesMinutes = (Mid(strInitial, nDegreesPosition + 1, nLen - nDegreesPosition))
            ' Val reads leading digits up to the first invalid character, always uses "." as the
            ' decimal point, and returns 0 when there are no digits.
            dbMinutesMinutes = Val(sMinutesMinutes)
            dbMinutesOfMinute = dbMinutesMinutes / 60
            ' Str puts a leading space before positive numbers and drops the leading zero, so
            ' 0.3916… becomes ".3916…" and can be appended straight onto the degrees text.
            sMinutesDegreesHundrethsOfDegree = Replace(Str(dbMinutesOfMinute), " ", "")
            ' Str(0) gives "0", which would append a digit to the degrees ("71" becoming "710"),
            ' so zero minutes becomes ".0".
            If dbMinutesOfMinute = 0 Then
                sMinutesDegreesHundrethsOfDegree = ".0"
            End If

            ' --- Put the final coordinate together
            sCoordinate = sDegrees & sMinutesDegreesHundrethsOfDegree
        End If

        ' --- Process degrees, minutes, and seconds
        If nColonPosition1 = 2 Then

            ' -- One, find the first colon
            For nCount = 1 To nLen
                If Asc(Mid(strInitial, nCount, 1)) = 58 Then
                    nColonPosition2 = nCount
                    Exit For
                End If
            Next

            ' -- Two, find the second colon
            For nCount = nColonPosition2 + 1 To nLen
                If Asc(Mid(strInitial, nCount, 1)) = 58 Then
                    nMinutesPosition = nCount
                    Exit For
                End If
            Next

            ' --- Extract degrees as a string
            sDegrees = Microsoft.VisualBasic.Left(strInitial, nColonPosition2 - 1)

            ' --- Extract minutes and seconds and convert to a double
            sMinutesMinutes = (Mid(strInitial, nColonPosition2 + 1, nMinutesPosition - nColonPosition2))
            sMinutesSeconds = (Mid(strInitial, nMinutesPosition + 1, nLen - nMinutesPosition))
            dbMinutesSeconds = Val(sMinutesSeconds)
            dbMinutesMinutes = Val(sMinutesMinutes)
            dbMinutesOfMinute = dbMinutesSeconds / 60
            dbMinutesDegrees = dbMinutesOfMinute + dbMinutesMinutes
            ' Example: 71:23:30 gives 30/60 = 0.5, then (23 + 0.5)/60 = 0.391666…, the same as
            ' 71:23.5.
            dbMinutesDegrees = dbMinutesDegrees / 60

            sMinutesDegreesHundrethsOfDegree = Replace(Str(dbMinutesDegrees), " ", "")
            If dbMinutesDegrees = 0 Then
                sMinutesDegreesHundrethsOfDegree = ".0"
            End If

            ' --- Put the final coordinate together
            sCoordinate = sDegrees & sMinutesDegreesHundrethsOfDegree
        End If

        ' --- Keep at most six digits to the right of the decimal point
        nLen = Len(sCoordinate)
        For nCount = 1 To nLen
            If Asc(Mid(sCoordinate, nCount, 1)) = 46 Then
                nDegreesPosition = nCount
                Exit For
            End If
        Next
        ' Keeps the point plus six digits. Example: "71.3916666666666667" has its point at 4, so
        ' Mid keeps 10 characters, "71.391666". With no point, nDegreesPosition keeps its earlier
        ' value.
        sCoordinate = Mid(sCoordinate, 1, nDegreesPosition + 6)

        Return (sCoordinate)

    End Function

End Module
