' Builds and compiles approach data for one airport runway, then distributes and records the
' results. The FinaliseVariables routines load one runway end's values into shared module-level
' variables and compute fix coordinates. The funcWrite routines then append XML text to two
' accumulators, and funcWriteWholeFile wraps that text in the airport element. CreateXMLFile saves
' the result into the BGLComp folder, RunBGLComp compiles it, and DistributeFiles copies the BGL
' files out, cleans up and builds a summary. Apart from CheckPathsAreStillValid, every routine
' returns no value and works only through shared variables and My.Settings, so the order of calls
' matters.
Imports System.IO

Module modWriter
    ''' <summary>
    ''' Appends one ILS approach to strApproachSegmentText, with three legs: IF at the CI fix, CF to
    ''' the FI fix and CF to the runway. It expects FinaliseVariablesILSBaseEnd or
    ''' FinaliseVariablesILSReciprocalEnd to have run first. Those routines set the deviated
    ''' heading, theta, the rho values and the magnetic course this text reads. The CI and FI idents
    ''' must match the waypointIdent values that funcWriteILSWaypointSegment writes for the same
    ''' runway end.
    ''' </summary>
    Public Function funcWriteILSApproachSegment()

        ' The designator attribute uses strRunwayRunwayDesignator, which holds "NONE" when there
        ' is no designator. Fix idents use the raw strFixIdentRunwayDesignator instead. Example:
        ' runway 27 with designator L gives designator="L" and fixIdent "FI27L". Runway 27 with no
        ' designator gives designator="NONE" and fixIdent "FI27". Altitudes get an "F" suffix
        ' appended to the number.
        strApproachSegmentText = strApproachSegmentText & "<Approach type=""ILS""" & vbCrLf & "   gpsOverlay=""FALSE""" & vbCrLf & _
        "   runway=""" & strRunwayName & """" & vbCrLf & _
        "   designator=""" & strRunwayRunwayDesignator & """" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixIdent=""FI" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   heading=""" & intDeviatedTrueHeading & """" & vbCrLf & _
        "   altitude=""" & intApproachAltitude & "F""" & vbCrLf & _
        "   missedAltitude=""" & intGoAroundAltitude & "F"">" & vbCrLf & vbCrLf & _
        "<ApproachLegs>" & vbCrLf & vbCrLf & _
        "<Leg type=""IF""" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""CI" & strRunwayName & strFixIdentRunwayDesignator & """/>" & vbCrLf & vbCrLf & _
        "<Leg type=""CF""" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""FI" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   flyOver=""FALSE""" & vbCrLf & _
        "   theta=""" & intThetaMag & """" & vbCrLf & _
        "   rho=""" & intRhoFI & """" & vbCrLf & _
        "   magneticCourse=""" & intMagneticHeading & """" & vbCrLf & _
        "   distance=""0.0""/>" & vbCrLf & vbCrLf & _
        "<Leg type=""CF""" & vbCrLf & _
        "   fixType=""RUNWAY""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""RW" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   flyOver=""FALSE""" & vbCrLf & _
        "   theta=""" & intThetaMag & """" & vbCrLf & _
        "   rho=""" & intRhoRW & """" & vbCrLf & _
        "   magneticCourse=""" & intMagneticHeading & """" & vbCrLf & _
        "   distance=""0.0""/>" & vbCrLf & vbCrLf & _
        "</ApproachLegs>" & vbCrLf & vbCrLf & _
        "</Approach>" & vbCrLf & vbCrLf

    End Function
    ''' <summary>
    ''' GPS form of the approach with no CI fix: an IF leg starts at the FI fix and a TF leg runs to
    ''' the runway. Unlike the ILS text, the heading comes from intRunwayTrueHeading. That is why
    ''' the GPS FinaliseVariables routines can leave the deviated and magnetic headings unset.
    ''' </summary>
    Public Function funcWriteGPSApproachSegment()
        strApproachSegmentText = strApproachSegmentText & "<Approach type=""GPS""" & vbCrLf & "   gpsOverlay=""FALSE""" & vbCrLf & _
        "   runway=""" & strRunwayName & """" & vbCrLf & _
        "   designator=""" & strRunwayRunwayDesignator & """" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixIdent=""FI" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   heading=""" & intRunwayTrueHeading & """" & vbCrLf & _
        "   altitude=""" & intApproachAltitude & "F""" & vbCrLf & _
        "   missedAltitude=""" & intGoAroundAltitude & "F"">" & vbCrLf & vbCrLf & _
        "<ApproachLegs>" & vbCrLf & vbCrLf & _
        "<Leg type=""IF""" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""FI" & strRunwayName & strFixIdentRunwayDesignator & """/>" & vbCrLf & vbCrLf & _
        "<Leg type=""TF""" & vbCrLf & _
        "   fixType=""RUNWAY""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""RW" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   magneticCourse=""0.0""/>" & vbCrLf & vbCrLf & _
        "</ApproachLegs>" & vbCrLf & vbCrLf & _
        "</Approach>" & vbCrLf & vbCrLf

    End Function
    ''' <summary>
    ''' Same as funcWriteGPSApproachSegment, except that the approach and its IF leg use the name in
    ''' strUserFixName. That name is set by the GPS FinaliseVariables routines from the per-end user
    ''' fix name. It must match the waypointIdent written by funcWriteGPSWaypointSegmentUserFixes.
    ''' </summary>
    Public Function funcWriteGPSApproachSegmentUserFixes()
        strApproachSegmentText = strApproachSegmentText & "<Approach type=""GPS""" & vbCrLf & "   gpsOverlay=""FALSE""" & vbCrLf & _
        "   runway=""" & strRunwayName & """" & vbCrLf & _
        "   designator=""" & strRunwayRunwayDesignator & """" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixIdent=""" & strUserFixName & """" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   heading=""" & intRunwayTrueHeading & """" & vbCrLf & _
        "   altitude=""" & intApproachAltitude & "F""" & vbCrLf & _
        "   missedAltitude=""" & intGoAroundAltitude & "F"">" & vbCrLf & vbCrLf & _
        "<ApproachLegs>" & vbCrLf & vbCrLf & _
        "<Leg type=""IF""" & vbCrLf & _
        "   fixType=""TERMINAL_WAYPOINT""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""" & strUserFixName & """/>" & vbCrLf & vbCrLf & _
        "<Leg type=""TF""" & vbCrLf & _
        "   fixType=""RUNWAY""" & vbCrLf & _
        "   fixRegion=""" & strRegion & """" & vbCrLf & _
        "   fixIdent=""RW" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   magneticCourse=""0.0""/>" & vbCrLf & vbCrLf & _
        "</ApproachLegs>" & vbCrLf & vbCrLf & _
        "</Approach>" & vbCrLf & vbCrLf

    End Function
    ''' <summary>
    ''' Appends the two UNNAMED waypoint definitions that the ILS approach legs refer to. Each pairs
    ''' an ident built like the approach's CI and FI idents with the coordinate strings computed by
    ''' the ILS FinaliseVariables routines. If either side's ident format changes, the legs would
    ''' reference a waypoint that is never defined.
    ''' </summary>
    Public Function funcWriteILSWaypointSegment()
        strWaypointSegmentText = strWaypointSegmentText & "<Waypoint waypointType=""UNNAMED""" & vbCrLf & _
        "   waypointRegion=""" & strRegion & """" & vbCrLf & _
        "   waypointIdent=""CI" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   lat=""" & strLatCI & """" & vbCrLf & _
        "   lon=""" & strLonCI & """" & vbCrLf & _
        "   magvar=""" & intMagVar & """>" & vbCrLf & _
        "</Waypoint>" & vbCrLf & vbCrLf & _
        "<Waypoint waypointType=""UNNAMED""" & vbCrLf & _
        "   waypointRegion=""" & strRegion & """" & vbCrLf & _
        "   waypointIdent=""FI" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   lat=""" & strLatFI & """" & vbCrLf & _
        "   lon=""" & strLonFI & """" & vbCrLf & _
        "   magvar=""" & intMagVar & """>" & vbCrLf & _
        "</Waypoint>" & vbCrLf & vbCrLf
    End Function
    ''' <summary>
    ''' Appends a single NAMED waypoint for the FI fix used by funcWriteGPSApproachSegment. Its
    ''' position is taken from strLatFI and strLonFI.
    ''' </summary>
    Public Function funcWriteGPSWaypointSegment()
        strWaypointSegmentText = strWaypointSegmentText & "<Waypoint waypointType=""NAMED""" & vbCrLf & _
        "   waypointRegion=""" & strRegion & """" & vbCrLf & _
        "   waypointIdent=""FI" & strRunwayName & strFixIdentRunwayDesignator & """" & vbCrLf & _
        "   lat=""" & strLatFI & """" & vbCrLf & _
        "   lon=""" & strLonFI & """" & vbCrLf & _
        "   magvar=""" & intMagVar & """>" & vbCrLf & _
        "</Waypoint>" & vbCrLf & vbCrLf
    End Function
    ''' <summary>
    ''' Appends a NAMED waypoint under the user-chosen name, placed at strLatUserWaypoint and
    ''' strLonUserWaypoint.
    ''' </summary>
    Public Function funcWriteGPSWaypointSegmentUserFixes()
        strWaypointSegmentText = strWaypointSegmentText & "<Waypoint waypointType=""NAMED""" & vbCrLf & _
        "   waypointRegion=""" & strRegion & """" & vbCrLf & _
        "   waypointIdent=""" & strUserFixName & """" & vbCrLf & _
        "   lat=""" & strLatUserWaypoint & """" & vbCrLf & _
        "   lon=""" & strLonUserWaypoint & """" & vbCrLf & _
        "   magvar=""" & intMagVar & """>" & vbCrLf & _
        "</Waypoint>" & vbCrLf & vbCrLf
    End Function
    ''' <summary>
    ''' Builds the complete XML document in strWholeFile from the XML header, the airport element
    ''' and the accumulated segments. The DeleteAirport child has deleteAllApproaches set to FALSE.
    ''' strWholeFile is replaced, not appended to. The two accumulators are only read here, never
    ''' emptied, so they carry every segment appended to them since they were last cleared.
    ''' </summary>
    Public Function funcWriteWholeFile()
        strWholeFile = "<?xml version=""1.0""?>" & vbCrLf & vbCrLf & _
        "<FSData version=""9.0""" & vbCrLf & _
        "xmlns:xsi='http://www.w3.org/2001/XMLSchema-instance'" & vbCrLf & _
        "xsi:noNamespaceSchemaLocation=""bglcomp.xsd"">" & vbCrLf & vbCrLf & _
        "<Airport" & vbCrLf & _
        "   ident=""" & strAirportICAO & """" & vbCrLf & _
        "   lat=""" & strAirportReferenceLatitude & """" & vbCrLf & _
        "   lon=""" & strAirportReferenceLongitude & """" & vbCrLf & _
        "   alt=""" & intAirportAltitude & """>" & vbCrLf & vbCrLf & _
        "<DeleteAirport" & vbCrLf & _
        "   deleteAllApproaches=""FALSE""/>" & vbCrLf & vbCrLf

        ' Every approach element is placed before every waypoint element, and both sit inside the
        ' Airport element that is closed just below.
        strWholeFile = strWholeFile & strApproachSegmentText
        strWholeFile = strWholeFile & strWaypointSegmentText
        strWholeFile = strWholeFile & "</Airport>" & vbCrLf & vbCrLf & "</FSData>" & vbCrLf

    End Function
    ''' <summary>
    ''' Loads the reciprocal end's values into the shared variables read by
    ''' funcWriteILSApproachSegment and funcWriteILSWaypointSegment. It also computes the CI and FI
    ''' positions. The fixes are laid out on the base end's heading from the runway centre point,
    ''' which puts them out beyond the reciprocal threshold.
    ''' </summary>
    Public Function FinaliseVariablesILSReciprocalEnd()
        'This is used to alter the variables so that the ILSReciprocalEndText function can easily be used

        strRunwayName = strReciprocalName
        ' In Visual Basic, comparing a string to Nothing is also true for an empty string. A blank
        ' designator therefore becomes "NONE" here.
        If strReciprocalDesignator = Nothing Then
            strRunwayRunwayDesignator = "NONE"
        Else : strRunwayRunwayDesignator = strReciprocalDesignator
        End If
        ' The fix-ident designator keeps the raw value, which may be empty, so idents such as
        ' "FI27" carry no suffix.
        strFixIdentRunwayDesignator = strReciprocalDesignator
        intRunwayTrueHeading = intReciprocalTrueHeading
        ' 22224 metres is 12 × 1852, and 11112 is 6 × 1852. These match the 12 nm and 6 nm offsets
        ' used for the coordinates below.
        intRhoCI = 22224

        intRhoFI = 11112
        ' Distance from the runway centre to the threshold of this end: half the runway length,
        ' less this end's displaced threshold. It is treated as metres, because it is divided by
        ' 1852 below. Example: a 3000 m runway with a 200 m displacement gives 1300.
        intRhoRW = intRunwayLength / 2 - intReciprocalDisplacedThreshold

        ' The radial from the centre point runs along the opposite end's heading, so the fixes lie
        ' before the threshold on the approach side.
        intThetaTrue = intBaseTrueHeading

        intThetaMag = intThetaTrue + intMagVar

        ' A single add or subtract of 360 brings any sum between −360 and 719 into the 0–359
        ' range.
        If intThetaMag < 0 Then intThetaMag = intThetaMag + 360
        If intThetaMag >= 360 Then intThetaMag = intThetaMag - 360
        ' The approach heading is this end's heading plus its deviator, wrapped. Example: 355 + 10
        ' = 365, which wraps to 5.
        intDeviatedTrueHeading = intReciprocalTrueHeading + intReciprocalDeviator
        If intDeviatedTrueHeading < 0 Then intDeviatedTrueHeading = intDeviatedTrueHeading + 360
        If intDeviatedTrueHeading >= 360 Then intDeviatedTrueHeading = intDeviatedTrueHeading - 360
        ' The magnetic course written for the CF legs is this end's true heading plus intMagVar,
        ' wrapped the same way.
        intMagneticHeading = intReciprocalTrueHeading + intMagVar
        If intMagneticHeading < 0 Then intMagneticHeading = intMagneticHeading + 360
        If intMagneticHeading >= 360 Then intMagneticHeading = intMagneticHeading - 360

        Dim RhoCIIn As Double = 12 'nm
        Dim RhoFIIn As Double = 6 'nm
        Dim RhoRWIn As Double = 0 'nm
        ' Converts the centre-to-threshold distance from metres to nautical miles, so it can be
        ' added to the 12 nm and 6 nm fix offsets.
        RhoRWIn = intRhoRW / 1852

        ' Each point takes two calls with the same radial and distance, differing only in the last
        ' argument: 1 returns the latitude and 2 the longitude. Example: with the 1300 m above, CI
        ' sits about 12.70 nm from the centre and FI about 6.70 nm.
        strLatCI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoCIIn + RhoRWIn, 1)
        strLonCI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoCIIn + RhoRWIn, 2)
        strLatFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 1)
        strLonFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 2)

    End Function
    ''' <summary>
    ''' Mirror of FinaliseVariablesILSReciprocalEnd for the base end. Base names, designator,
    ''' heading, deviator and displaced threshold are used, and the fixes are laid out along the
    ''' reciprocal heading.
    ''' </summary>
    Public Function FinaliseVariablesILSBaseEnd()
        'This is used to alter the variables so that the ILSBaseEndStart function can easily be used

        strRunwayName = strBaseName
        If strBaseDesignator = Nothing Then
            strRunwayRunwayDesignator = "NONE"
        Else : strRunwayRunwayDesignator = strBaseDesignator
        End If
        strFixIdentRunwayDesignator = strBaseDesignator
        intRunwayTrueHeading = intBaseTrueHeading
        intRhoCI = 22224

        intRhoFI = 11112
        intRhoRW = intRunwayLength / 2 - intBaseDisplacedThreshold


        ' The reciprocal heading points from the centre out past the base threshold, which is
        ' where the base-end fixes belong.
        intThetaTrue = intReciprocalTrueHeading

        intThetaMag = intThetaTrue + intMagVar

        If intThetaMag < 0 Then intThetaMag = intThetaMag + 360
        If intThetaMag >= 360 Then intThetaMag = intThetaMag - 360
        intDeviatedTrueHeading = intBaseTrueHeading + intBaseDeviator
        If intDeviatedTrueHeading < 0 Then intDeviatedTrueHeading = intDeviatedTrueHeading + 360
        If intDeviatedTrueHeading >= 360 Then intDeviatedTrueHeading = intDeviatedTrueHeading - 360
        intMagneticHeading = intBaseTrueHeading + intMagVar
        If intMagneticHeading < 0 Then intMagneticHeading = intMagneticHeading + 360
        If intMagneticHeading >= 360 Then intMagneticHeading = intMagneticHeading - 360

        Dim RhoCIIn As Double = 12 'nm
        Dim RhoFIIn As Double = 6 'nm
        Dim RhoRWIn As Double = 0 'nm
        RhoRWIn = intRhoRW / 1852

        strLatCI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoCIIn + RhoRWIn, 1)
        strLonCI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoCIIn + RhoRWIn, 2)
        strLatFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 1)
        strLonFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 2)

    End Function
    ''' <summary>
    ''' Prepares the base end for the GPS writers. It converts the user's fix distance to metres,
    ''' sets the user fix name and computes the fix position. Theta, deviated heading and magnetic
    ''' heading are not set here, since the GPS approach text does not read them.
    ''' </summary>
    Public Function FinaliseVariablesGPSBaseEnd()
        'This is used to alter the variables so that the ILSBaseEndStart function can easily be used

        strRunwayName = strBaseName
        If strBaseDesignator = Nothing Then
            strRunwayRunwayDesignator = "NONE"
        Else : strRunwayRunwayDesignator = strBaseDesignator
        End If
        strFixIdentRunwayDesignator = strBaseDesignator
        intRunwayTrueHeading = intBaseTrueHeading

        ' The unit code selects the conversion to metres: 0 is nautical miles (× 1852), 1 is
        ' metres (unchanged) and any other value is kilometres (× 1000). Example: 5 with code 0
        ' gives 9260 m.
        If intGPSWaypointDistanceBaseUnitsOfMeasurement = 0 Then 'nm
            intRhoFI = intGPSWaypointDistanceBase * 1852
        ElseIf intGPSWaypointDistanceBaseUnitsOfMeasurement = 1 Then 'metres
            intRhoFI = intGPSWaypointDistanceBase
        Else 'km
            intRhoFI = intGPSWaypointDistanceBase * 1000
        End If

        intRhoRW = intRunwayLength / 2 - intBaseDisplacedThreshold

        intThetaTrue = intReciprocalTrueHeading
        strUserFixName = strUserFixNameBaseEnd

        ' Both distances are converted to nautical miles and summed. The fix's distance is
        ' therefore measured from the threshold, not from the runway centre.
        Dim RhoFIIn = intRhoFI / 1852
        Dim RhoRWIn = intRhoRW / 1852

        ' The user waypoint and the FI fix receive identical coordinates, so
        ' funcWriteGPSWaypointSegment and funcWriteGPSWaypointSegmentUserFixes place their
        ' waypoint at the same spot.
        strLatUserWaypoint = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 1)
        strLonUserWaypoint = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 2)
        strLatFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 1)
        strLonFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 2)

    End Function
    ''' <summary>
    ''' Reciprocal-end counterpart of FinaliseVariablesGPSBaseEnd. It uses the reciprocal distance,
    ''' units, displaced threshold and fix name, and lays the fix along the base heading.
    ''' </summary>
    Public Function FinaliseVariablesGPSReciprocalEnd()
        'This is used to alter the variables so that the ILSBaseEndStart function can easily be used

        strRunwayName = strReciprocalName
        If strReciprocalDesignator = Nothing Then
            strRunwayRunwayDesignator = "NONE"
        Else : strRunwayRunwayDesignator = strReciprocalDesignator
        End If
        strFixIdentRunwayDesignator = strReciprocalDesignator
        intRunwayTrueHeading = intReciprocalTrueHeading

        If intGPSWaypointDistanceReciprocalUnitsOfMeasurement = 0 Then 'nm
            intRhoFI = intGPSWaypointDistanceReciprocal * 1852
        ElseIf intGPSWaypointDistanceReciprocalUnitsOfMeasurement = 1 Then 'metres
            intRhoFI = intGPSWaypointDistanceReciprocal
        Else 'km
            intRhoFI = intGPSWaypointDistanceReciprocal * 1000
        End If

        intRhoRW = intRunwayLength / 2 - intReciprocalDisplacedThreshold

        intThetaTrue = intBaseTrueHeading
        strUserFixName = strUserFixNameReciprocalEnd

        Dim RhoFIIn = intRhoFI / 1852
        Dim RhoRWIn = intRhoRW / 1852

        strLatUserWaypoint = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 1)
        strLonUserWaypoint = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 2)
        strLatFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 1)
        strLonFI = funcDetermineCoordinatesGivenRadialandDistance(strRunwayLatitude, strRunwayLongitude, intThetaTrue, RhoFIIn + RhoRWIn, 2)

    End Function

    ''' <summary>
    ''' Turns the bare name in strFileName into the full .xml name, adding the optional prefix and
    ''' suffix from settings, and writes strWholeFile to the BGLComp folder. strFileName is
    ''' overwritten with the full name, so it must hold the bare name again before each call.
    ''' </summary>
    Public Function CreateXMLFile()

        ' Exactly one of these four branches runs, because they cover every combination of prefix
        ' set or unset and suffix set or unset. An empty setting counts as unset. Example: prefix
        ' "A", suffix "B" and name "X" give "A_X_B.xml".
        If My.Settings.FileNamePrefix <> Nothing And My.Settings.FileNameSuffix <> Nothing Then
            strFileName = My.Settings.FileNamePrefix & "_" & strFileName & "_" & My.Settings.FileNameSuffix & ".xml"
        End If
        If My.Settings.FileNamePrefix <> Nothing And My.Settings.FileNameSuffix = Nothing Then
            strFileName = My.Settings.FileNamePrefix & "_" & strFileName & ".xml"
        End If
        If My.Settings.FileNamePrefix = Nothing And My.Settings.FileNameSuffix <> Nothing Then
            strFileName = strFileName & "_" & My.Settings.FileNameSuffix & ".xml"
        End If
        If My.Settings.FileNamePrefix = Nothing And My.Settings.FileNameSuffix = Nothing Then
            strFileName = strFileName & ".xml"
        End If

        Dim objStreamWriter As StreamWriter
        ' File.CreateText replaces any existing file of the same name.
        objStreamWriter = File.CreateText(strAppPath & "\BGLComp\" & strFileName)
        ' The Finally block disposes the writer even if the write throws. Close and Dispose both
        ' release the same underlying stream.
        Try
            objStreamWriter.WriteLine(strWholeFile)
            objStreamWriter.Close()
        Finally
            If Not (objStreamWriter Is Nothing) Then
                objStreamWriter.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Compiles every .xml file in the BGLComp folder with bglcomp.exe and stores its console
    ''' output, framed by header and END lines, in strBGLOutput.
    ''' </summary>
    Public Function RunBGLComp()
        ' The process-wide current directory is changed to BGLComp so that the relative exe name
        ' and "*.xml" resolve there. Later routines that use relative "BGLComp" paths depend on
        ' DistributeFiles setting it back to strAppPath.
        My.Computer.FileSystem.CurrentDirectory = strAppPath & "\BGLComp"
        Dim objProcess As New Process()
        objProcess.StartInfo.FileName = "bglcomp.exe"
        objProcess.StartInfo.Arguments = "*.xml"
        objProcess.StartInfo.CreateNoWindow = True
        objProcess.StartInfo.UseShellExecute = False
        ' Redirecting output requires UseShellExecute to be False.
        objProcess.StartInfo.RedirectStandardOutput = True
        objProcess.Start()
        Dim objStreamReader As StreamReader = objProcess.StandardOutput
        ' ReadToEnd blocks until the compiler closes its output. This is what makes the routine
        ' wait for compilation to finish before the summary is built.
        Dim strConsoleOutput As String = objStreamReader.ReadToEnd()
        strBGLOutput = "BGL OUTPUT" & vbCrLf & vbCrLf & strConsoleOutput & _
        vbCrLf & vbCrLf & "END"
        objProcess.Close()
        objStreamReader.Close()
    End Function

    ''' <summary>
    ''' Saves the entered airport and runway values as key=value lines in a .txt file in
    ''' SavedDataPath. The file name is built from the ICAO code and both runway ends, with the same
    ''' prefix and suffix rules as CreateXMLFile.
    ''' </summary>
    Public Function SaveData()
        ' Example: ICAO "ABCD", base "09" with designator "L" and reciprocal "27" with "R" give
        ' "ABCD_09L_27R". AddToMRUList builds the same string.
        Dim strDataFileName As String = strAirportICAO & "_" & strBaseName & strBaseDesignator & "_" & strReciprocalName & strReciprocalDesignator
        If My.Settings.FileNamePrefix <> Nothing And My.Settings.FileNameSuffix <> Nothing Then
            strDataFileName = My.Settings.FileNamePrefix & "_" & strDataFileName & "_" & My.Settings.FileNameSuffix & ".txt"
        End If
        If My.Settings.FileNamePrefix <> Nothing And My.Settings.FileNameSuffix = Nothing Then
            strDataFileName = My.Settings.FileNamePrefix & "_" & strDataFileName & ".txt"
        End If
        If My.Settings.FileNamePrefix = Nothing And My.Settings.FileNameSuffix <> Nothing Then
            strDataFileName = strDataFileName & "_" & My.Settings.FileNameSuffix & ".txt"
        End If
        If My.Settings.FileNamePrefix = Nothing And My.Settings.FileNameSuffix = Nothing Then
            strDataFileName = strDataFileName & ".txt"
        End If
        ' The "AsEntered" values are written rather than their converted forms. MagVar is saved
        ' negated, so the stored number has the opposite sign to intMagVar. The key
        ' UnitsOfMeasurement appears four times, each following the value it qualifies, so a
        ' reader must rely on line order rather than keys.
        Dim strData As String = "AirportICAO=" & strAirportICAO & vbCrLf _
        & "AirportReferenceLatitude=" & strAirportReferenceLatitudeAsEntered & vbCrLf _
        & "AirportReferenceLongitude=" & strAirportReferenceLongitudeAsEntered & vbCrLf _
        & "AirportAltitude=" & intAirportAltitudeAsEntered & vbCrLf _
        & "UnitsOfMeasurement=" & intUnitsOfMeasurementAA & vbCrLf _
        & "MagVar=" & intMagVar * -1 & vbCrLf _
        & "Region=" & strRegionAsEntered & vbCrLf _
        & "RegionIndex=" & intRegionIndex & vbCrLf _
        & "ReciprocalName=" & strReciprocalName & vbCrLf _
        & "ReciprocalDesignator=" & strReciprocalDesignator & vbCrLf _
        & "BaseName=" & strBaseName & vbCrLf _
        & "BaseDesignator=" & strBaseDesignator & vbCrLf _
        & "RunwayLength=" & intRunwayLengthAsEntered & vbCrLf _
        & "UnitsOfMeasurement=" & intUnitsOfMeasurementRW & vbCrLf _
        & "ReciprocalDisplacedThreshold=" & intReciprocalDisplacedThresholdAsEntered & vbCrLf _
        & "UnitsOfMeasurement=" & intUnitsOfMeasurementReciprocalDT & vbCrLf _
        & "BaseDisplacedThreshold=" & intBaseDisplacedThresholdAsEntered & vbCrLf _
        & "UnitsOfMeasurement=" & intUnitsOfMeasurementBaseDT & vbCrLf _
        & "BaseTrueHeading=" & intBaseTrueHeading & vbCrLf _
        & "RunwayLatitude=" & strRunwayLatitudeAsEntered & vbCrLf _
        & "RunwayLongitude=" & strRunwayLongitudeAsEntered & vbCrLf _
        & "BaseGoAroundDirection=" & strBaseDeviator & vbCrLf _
        & "ReciprocalGoAroundDirection=" & strReciprocalDeviator & vbCrLf _
        & "GPSFixNameBaseEnd=" & strUserFixNameBaseEnd & vbCrLf _
        & "GPSFixDistanceBaseEnd=" & intGPSWaypointDistanceBase & vbCrLf _
        & "GPSFixDistanceUnitsOfMeasurementBaseEnd=" & intGPSWaypointDistanceBaseUnitsOfMeasurement & vbCrLf _
        & "GPSFixNameReciprocalEnd=" & strUserFixNameReciprocalEnd & vbCrLf _
        & "GPSFixDistanceReciprocalEnd=" & intGPSWaypointDistanceReciprocal & vbCrLf _
        & "GPSFixDistanceUnitsOfMeasurementReciprocalEnd=" & intGPSWaypointDistanceReciprocalUnitsOfMeasurement & vbCrLf _
        & "ILSBaseEndIsChosen=" & intILSBaseEndIsChosen & vbCrLf _
        & "GPSBaseEndIsChosen=" & intGPSBaseEndIsChosen & vbCrLf _
        & "ILSReciprocalEndIsChosen=" & intILSReciprocalEndIsChosen & vbCrLf _
         & "GPSReciprocalEndIsChosen=" & intGPSReciprocalEndIsChosen & vbCrLf

        ' Passing False makes the writer overwrite any earlier save of the same name.
        Dim objWriter As New System.IO.StreamWriter(My.Settings.SavedDataPath & "\" & strDataFileName, False)
        objWriter.Write(strData)
        objWriter.Close()
    End Function

    ''' <summary>
    ''' For each compiled BGL name recorded by DistributeFiles, appends the four copy flags and the
    ''' user scenery folder to a .txt file of that name in SavedDataPath. DistributeFiles must run
    ''' first to fill arrNamesOfBGLFiles.
    ''' </summary>
    Public Function SaveDataExtra()
        Dim intCount As Integer = 0
        Dim strTempFileName As String
        ' When the array has no elements, UBound returns −1 and the loop body never runs.
        For intCount = 0 To UBound(arrNamesOfBGLFiles)
            strTempFileName = arrNamesOfBGLFiles(intCount) & ".txt"
            Dim strDataExtra As String = "CopyToFSInstallation1=" & boolCopyToFSInstallation1 & vbCrLf _
            & "CopyToFSInstallation2=" & boolCopyToFSInstallation2 & vbCrLf _
            & "CopyToFSInstallation3=" & boolCopyToFSInstallation3 & vbCrLf _
            & "CopyToFSInstallation4=" & boolCopyToFSInstallation4 & vbCrLf _
            & "UserDefinedSceneryFolder=" & strUserDefinedSceneryFolder & vbCrLf
            ' Passing True appends, creating the file if it does not exist, so repeated calls add
            ' repeated blocks.
            Dim objWriter As New System.IO.StreamWriter(My.Settings.SavedDataPath & "\" & strTempFileName, True)
            objWriter.Write(strDataExtra)
            objWriter.Close()
        Next
    End Function

    ''' <summary>
    ''' Puts the current airport/runway name at the top of the 21-slot recently-used list stored in
    ''' settings, removes a duplicate further down, saves settings and refreshes Form1's links.
    ''' </summary>
    Public Function AddToMRUList()
        Dim strTempMRU As String
        strTempMRU = strAirportICAO & "_" & strBaseName & strBaseDesignator & "_" & strReciprocalName & strReciprocalDesignator
        If My.Settings.FileNamePrefix <> Nothing And My.Settings.FileNameSuffix <> Nothing Then
            strTempMRU = My.Settings.FileNamePrefix & "_" & strTempMRU & "_" & My.Settings.FileNameSuffix
        End If
        If My.Settings.FileNamePrefix <> Nothing And My.Settings.FileNameSuffix = Nothing Then
            strTempMRU = My.Settings.FileNamePrefix & "_" & strTempMRU
        End If
        If My.Settings.FileNamePrefix = Nothing And My.Settings.FileNameSuffix <> Nothing Then
            strTempMRU = strTempMRU & "_" & My.Settings.FileNameSuffix
        End If
        If My.Settings.FileNamePrefix = Nothing And My.Settings.FileNameSuffix = Nothing Then
            strTempMRU = strTempMRU
        End If
        ' Each slot takes the one above it, bottom first so that no value is overwritten before it
        ' is copied. The old MRU21 value is dropped.
        My.Settings.MRU21 = My.Settings.MRU20
        My.Settings.MRU20 = My.Settings.MRU19
        My.Settings.MRU19 = My.Settings.MRU18
        My.Settings.MRU18 = My.Settings.MRU17
        My.Settings.MRU17 = My.Settings.MRU16
        My.Settings.MRU16 = My.Settings.MRU15
        My.Settings.MRU15 = My.Settings.MRU14
        My.Settings.MRU14 = My.Settings.MRU13
        My.Settings.MRU13 = My.Settings.MRU12
        My.Settings.MRU12 = My.Settings.MRU11
        My.Settings.MRU11 = My.Settings.MRU10
        My.Settings.MRU10 = My.Settings.MRU9
        My.Settings.MRU9 = My.Settings.MRU8
        My.Settings.MRU8 = My.Settings.MRU7
        My.Settings.MRU7 = My.Settings.MRU6
        My.Settings.MRU6 = My.Settings.MRU5
        My.Settings.MRU5 = My.Settings.MRU4
        My.Settings.MRU4 = My.Settings.MRU3
        My.Settings.MRU3 = My.Settings.MRU2

        My.Settings.MRU2 = My.Settings.MRU1
        My.Settings.MRU1 = strTempMRU

        ' Once a slot matches the new MRU1, the flag stays set, and that slot and every one below
        ' it take the next slot's value, closing the gap. Example: A, B, C with B saved shifts to
        ' B, A, B, C. MRU3 matches, so MRU3 becomes C and each later slot moves up, giving B, A,
        ' C.
        Dim intMRUExists As Integer = 0

        'Making sure the chosen filename doesn't already exist elsewhere in the MRU list

        If My.Settings.MRU2 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU2 = My.Settings.MRU3
        If My.Settings.MRU3 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU3 = My.Settings.MRU4
        If My.Settings.MRU4 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU4 = My.Settings.MRU5
        If My.Settings.MRU5 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU5 = My.Settings.MRU6
        If My.Settings.MRU6 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU6 = My.Settings.MRU7
        If My.Settings.MRU7 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU7 = My.Settings.MRU8
        If My.Settings.MRU8 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU8 = My.Settings.MRU9
        If My.Settings.MRU9 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU9 = My.Settings.MRU10
        If My.Settings.MRU10 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU10 = My.Settings.MRU11
        If My.Settings.MRU11 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU11 = My.Settings.MRU12
        If My.Settings.MRU12 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU12 = My.Settings.MRU13
        If My.Settings.MRU13 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU13 = My.Settings.MRU14
        If My.Settings.MRU14 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU14 = My.Settings.MRU15
        If My.Settings.MRU15 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU15 = My.Settings.MRU16
        If My.Settings.MRU16 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU16 = My.Settings.MRU17
        If My.Settings.MRU17 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU17 = My.Settings.MRU18
        If My.Settings.MRU18 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU18 = My.Settings.MRU19
        If My.Settings.MRU19 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU19 = My.Settings.MRU20
        If My.Settings.MRU20 = My.Settings.MRU1 Then intMRUExists = 1
        If intMRUExists = 1 Then My.Settings.MRU20 = My.Settings.MRU21

        ' Without Save the reordered list would last only for this session.
        My.Settings.Save()

        Form1.UpdateLinkLabels()
    End Function

    ''' <summary>
    ''' After compilation, copies each BGL file to a backup folder and to every chosen simulator
    ''' folder. It records the BGL names in arrNamesOfBGLFiles and deletes the BGL and XML files
    ''' from BGLComp. XML files without a matching BGL are listed as failures, and strSummary and
    ''' boolCompileWasSuccessful are set.
    ''' </summary>
    Public Function DistributeFiles()
        ' Resets the current directory that RunBGLComp moved, so the relative "BGLComp" paths
        ' below resolve under strAppPath.
        My.Computer.FileSystem.CurrentDirectory = strAppPath
        Dim intCountFilesBGL As Integer = 0
        Dim intNameSize As Integer = 0
        Dim intCount As Integer = 0
        Dim strName As String = ""
        Dim strNameWithoutExtension As String = ""
        Dim strNames As String = "   "
        Dim strXMLName As String = ""
        Dim strXMLNames As String = "   "
        ' The first pass searches subfolders too. It copies files but deletes nothing, so the
        ' second pass over the same search finds the same files.
        For Each foundFile2 As String In My.Computer.FileSystem.GetFiles( _
        "BGLComp", _
            FileIO.SearchOption.SearchAllSubDirectories, "*.bgl")

            Dim myFile2 As IO.FileInfo
            myFile2 = My.Computer.FileSystem.GetFileInfo(foundFile2)
            strName = myFile2.Name

            ' A configured backup path is used only if it exists; if it is missing, no backup is
            ' made. With no setting, the default "Backup BGL Files" folder under strAppPath is
            ' used.
            If My.Settings.BGLBackupPath <> Nothing Then
                If Directory.Exists(My.Settings.BGLBackupPath) Then
                    My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                                My.Settings.BGLBackupPath & "\" & strName, True)
                End If
            Else : My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                strAppPath & "\Backup BGL Files\" & strName, True)
            End If

            ' Each flag greater than 0 sends a copy to the matching settings path. The fifth uses
            ' strUserDefinedSceneryFolder. Passing True overwrites files already there.
            If FSPath1IsChosen > 0 Then My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                My.Settings.FSPath1 & "\" & strName, True)
            If FSPath2IsChosen > 0 Then My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                My.Settings.FSPath2 & "\" & strName, True)
            If FSPath3IsChosen > 0 Then My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                My.Settings.FSPath3 & "\" & strName, True)
            If FSPath4IsChosen > 0 Then My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                My.Settings.FSPath4 & "\" & strName, True)
            If FSPath5IsChosen > 0 Then My.Computer.FileSystem.CopyFile("BGLComp\" & strName, _
                strUserDefinedSceneryFolder & "\" & strName, True)
            intCountFilesBGL = intCountFilesBGL + 1

            intNameSize = Len(strName)
            ' Each name is followed by a line break and three spaces, so the list appears indented
            ' inside the summary text.
            strNames = strNames & strName & vbCrLf & "   "
        Next

        ' The array is sized to the count from the first pass. A count of 0 gives ReDim (−1), an
        ' array with no elements.
        ReDim arrNamesOfBGLFiles(intCountFilesBGL - 1)

        ' The second pass fills the array in the same enumeration order and deletes each BGL file
        ' now that it has been copied.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
        "BGLComp", _
            FileIO.SearchOption.SearchAllSubDirectories, "*.bgl")

            Dim myFile As IO.FileInfo
            myFile = My.Computer.FileSystem.GetFileInfo(foundFile)
            strName = myFile.Name
            intNameSize = Len(strName)
            ' Drops the last four characters, the ".bgl" extension, so the name can be compared
            ' with XML base names.
            strNameWithoutExtension = Left(strName, intNameSize - 4)

            arrNamesOfBGLFiles(intCount) = strNameWithoutExtension
            intCount = intCount + 1
            My.Computer.FileSystem.DeleteFile("BGLComp\" & strName, FileIO.UIOption.OnlyErrorDialogs, _
                FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        Next

        Dim intCountFilesXML As Integer = 0
        Dim strTempFileNameXML As String = ""
        strXMLNames = "   "
        ' Only the top level is searched here, which is where CreateXMLFile writes.
        For Each foundFile3 As String In My.Computer.FileSystem.GetFiles( _
        "BGLComp", _
        FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
            Dim myFile3 As IO.FileInfo
            myFile3 = My.Computer.FileSystem.GetFileInfo(foundFile3)
            strXMLName = myFile3.Name
            ' When keeping XML files is enabled, copies are made only if the configured folder
            ' exists; otherwise the file is deleted without a copy.
            If My.Settings.KeepXMLFiles = True Then
                If Directory.Exists(My.Settings.KeepXMLFilesPath) Then
                    My.Computer.FileSystem.CopyFile("BGLComp\" & strXMLName, _
                        My.Settings.KeepXMLFilesPath & "\" & strXMLName, True)
                End If
            End If
            My.Computer.FileSystem.DeleteFile("BGLComp\" & strXMLName, FileIO.UIOption.OnlyErrorDialogs, _
                FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            intCountFilesXML = intCountFilesXML + 1

            intNameSize = Len(strXMLName)
            strTempFileNameXML = Left(strXMLName, intNameSize - 4)

            Dim intCount3 As Integer = 0
            Dim intDeleteCheck As Integer = 0
            ' An XML base name with no equal entry among the recorded BGL names is treated as a
            ' failed compile. Example: "A_X.xml" and "A_Y.xml" with only "A_X.bgl" present lists
            ' "A_Y".
            For intCount3 = 0 To intCount - 1 'This checks the BGL file names and see if the XML file was successfully turned into a BGL file. If so, the XML file is not to be counted as a failed file`
                If strTempFileNameXML = arrNamesOfBGLFiles(intCount3) Then
                    intDeleteCheck = 1
                End If
            Next

            If intDeleteCheck = 0 Then 'To be used for a failed XML file

                strXMLNames = strXMLNames & strTempFileNameXML & vbCrLf & "   "
            End If

        Next

        ' Equal counts mean success. The wording depends on whether there was one BGL file and
        ' whether there was one approach. If both counts are 0, this branch runs first, but the
        ' zero check below overwrites its summary and resets the flag to False.
        If intCountFilesBGL = intCountFilesXML Then
            If intCountFilesBGL = 1 Then
                If intNumberOfApproaches = 1 Then
                    strSummary = "SUMMARY" & vbCrLf & vbCrLf & "You created " & intNumberOfApproaches & " approach. This approach was successfully compiled into one BGL file, as follows:" & vbCrLf & vbCrLf & strNames & vbCrLf & "This file has been moved into your Flight Simulator(s), and will become active the next time you start Flight Simulator." & vbCrLf & vbCrLf & "END"
                Else : strSummary = "SUMMARY" & vbCrLf & vbCrLf & "You created " & intNumberOfApproaches & " approaches. All of these were successfully compiled into one BGL file, as follows:" & vbCrLf & vbCrLf & strNames & vbCrLf & "This file has been moved into your Flight Simulator(s), and will become active the next time you start Flight Simulator." & vbCrLf & vbCrLf & "END"
                End If
            Else : strSummary = "SUMMARY" & vbCrLf & vbCrLf & "You created " & intNumberOfApproaches & " approaches. All of these were successfully compiled into BGL files, as follows:" & vbCrLf & vbCrLf & strNames & vbCrLf & "These files have been moved into your Flight Simulator(s), and will become active the next time you start Flight Simulator." & vbCrLf & vbCrLf & "END"

            End If
            boolCompileWasSuccessful = True

        End If

        ' Fewer BGL than XML files leads to the partial-failure summary, which lists both the
        ' compiled names and the failed XML names. When BGL files outnumber XML files, none of the
        ' three branches runs, and strSummary and boolCompileWasSuccessful keep their earlier
        ' values.
        If intCountFilesBGL < intCountFilesXML Then
            strSummary = "SUMMARY" & vbCrLf & vbCrLf & "You created " & intNumberOfApproaches & " approaches. These approaches were combined into " & intCountFilesXML & " XML files. Of these, " & intCountFilesBGL & " were successfully compiled into BGL files, and " & intCountFilesXML - intCountFilesBGL & " failed to compile. The successfully compiled files are as follows:" & vbCrLf & vbCrLf & strNames & vbCrLf & "There files have been moved into your Flight Simulator(s), and will become active the next time you start Flight Simulator." & vbCrLf & vbCrLf & "The XML files which failed to compile are as follows:" & vbCrLf & vbCrLf & strXMLNames & vbCrLf & "END"

            boolCompileWasSuccessful = False
        End If

        ' Checked last so that it overrides the earlier branches whenever nothing compiled.
        If intCountFilesBGL = 0 Then
            strSummary = "SUMMARY" & vbCrLf & vbCrLf & "You created " & intNumberOfApproaches & " approaches. Of these, none were successfully compiled into BGL files. The compilation process appears to have failed. See the troubleshooting section of the readme for information on how to test your BGL compiler. Click ‘View BGL Output to see any error ,essages prodcued by the compiler." & vbCrLf & vbCrLf & "END"
            boolCompileWasSuccessful = False
        End If
    End Function

    ''' <summary>
    ''' Permanently deletes every top-level .xml file in BGLComp. The relative path resolves against
    ''' the current directory, so it must be strAppPath, as DistributeFiles sets. After RunBGLComp
    ''' alone, it would point inside BGLComp.
    ''' </summary>
    Public Function DeleteXMLFiles()
        Dim strTempFileNameXML As String
        For Each foundFile3 As String In My.Computer.FileSystem.GetFiles( _
        "BGLComp", _
    FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
            Dim myFile3 As IO.FileInfo
            myFile3 = My.Computer.FileSystem.GetFileInfo(foundFile3)
            strTempFileNameXML = myFile3.Name

            My.Computer.FileSystem.DeleteFile("BGLComp\" & strTempFileNameXML, FileIO.UIOption.OnlyErrorDialogs, _
                FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)

        Next
    End Function

    ''' <summary>
    ''' Checks each of the four configured simulator paths and encodes the missing ones as decimal
    ''' digits in one number. If any are missing, it warns and shows the options form with an
    ''' indicator beside each missing path. It returns the code, which is 0 when every set path
    ''' exists.
    ''' </summary>
    Public Function CheckPathsAreStillValid()
        Dim intCount As Integer = 0
        ' An unset path is skipped, not counted as missing. Paths 1 to 4 add 1, 10, 100 and 1000,
        ' so each digit is a 0/1 flag for one path.
        If My.Settings.FSPath1 <> Nothing Then
            If Not Directory.Exists(My.Settings.FSPath1) Then
                intCount = intCount + 1
            End If
        End If
        If My.Settings.FSPath2 <> Nothing Then
            If Not Directory.Exists(My.Settings.FSPath2) Then
                intCount = intCount + 10
            End If
        End If
        If My.Settings.FSPath3 <> Nothing Then
            If Not Directory.Exists(My.Settings.FSPath3) Then
                intCount = intCount + 100
            End If
        End If
        If My.Settings.FSPath4 <> Nothing Then
            If Not Directory.Exists(My.Settings.FSPath4) Then
                intCount = intCount + 1000
            End If
        End If
        If intCount > 0 Then
            MsgBox("One or more of the path(s) you specified in Options > Scenery Folders appears to no longer exist. Use the Browse buttons on that form to choose the correct paths.")
            ' The following cases cover all 15 non-zero codes and show the indicator for each set
            ' digit. Example: paths 2 and 4 missing give 1010, which shows PictureBox2 and
            ' PictureBox4.
            If intCount = 1 Then formOptionsFSPath.PictureBox1.Visible = True
            If intCount = 10 Then formOptionsFSPath.PictureBox2.Visible = True
            If intCount = 100 Then formOptionsFSPath.PictureBox3.Visible = True
            If intCount = 1000 Then formOptionsFSPath.PictureBox4.Visible = True
            If intCount = 11 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox2.Visible = True
            End If
            If intCount = 101 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox3.Visible = True
            End If
            If intCount = 110 Then
                formOptionsFSPath.PictureBox2.Visible = True
                formOptionsFSPath.PictureBox3.Visible = True
            End If
            If intCount = 111 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox2.Visible = True
                formOptionsFSPath.PictureBox3.Visible = True
            End If
            If intCount = 1001 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            If intCount = 1010 Then
                formOptionsFSPath.PictureBox2.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            If intCount = 1100 Then
                formOptionsFSPath.PictureBox3.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            If intCount = 1011 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox2.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            If intCount = 1101 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox3.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            If intCount = 1110 Then
                formOptionsFSPath.PictureBox2.Visible = True
                formOptionsFSPath.PictureBox3.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            If intCount = 1111 Then
                formOptionsFSPath.PictureBox1.Visible = True
                formOptionsFSPath.PictureBox2.Visible = True
                formOptionsFSPath.PictureBox3.Visible = True
                formOptionsFSPath.PictureBox4.Visible = True
            End If
            ' Positions the options form at Form1's top-left corner. ShowDialog then blocks until
            ' the user closes it.
            formOptionsFSPath.Top = Form1.Top
            formOptionsFSPath.Left = Form1.Left
            formOptionsFSPath.ShowDialog()
        End If
        ' Callers can test each digit of the returned code to see which paths were missing before
        ' the dialog opened.
        Return intCount
    End Function

End Module
