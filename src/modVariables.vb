''' <summary>
''' Holds the program's shared state as Public module-level fields, so every form and module in the
''' project reads and writes one common copy instead of passing values around. Nothing here runs
''' logic. Each field starts as an empty string, zero, False or Nothing, except intShrink and
''' strAppPath. A field keeps whatever value its last writer stored until the process ends, so any
''' code that relies on a starting value must run before another part of the program overwrites it.
''' </summary>
Module modVariables

    Public strAirportICAO As String = ""
    Public strAirportReferenceLatitude As String = ""
    Public strAirportReferenceLongitude As String = ""
    Public strRunwayLatitude As String = ""
    Public strRunwayLongitude As String = ""
    ''' <summary>
    ''' The type, not the prefix, decides what a field holds. This and many other int-prefixed
    ''' fields are Double, so fractional values survive, while fields such as intUnitsOfMeasurement
    ''' are Integer.
    ''' </summary>
    Public intAirportAltitude As Double = 0
    Public intMagVar As Double = 0
    Public intRunwayTrueHeading As Double = 0
    Public intRunwayLength As Double = 0
    Public intApproachAltitude As Double = 0
    Public intGoAroundAltitude As Double = 0
    Public intUnitsOfMeasurement As Integer = 0
    Public strAirportReferenceLatitudeAsEntered As String = ""
    Public strAirportReferenceLongitudeAsEntered As String = ""
    Public strRunwayLatitudeAsEntered As String = ""
    Public strRunwayLongitudeAsEntered As String = ""
    Public intAirportAltitudeAsEntered As Double = 0
    Public intUnitsOfMeasurementAA As Integer = 0
    Public strFixIdentRunwayDesignator As String = ""
    Public strRunwayRunwayDesignator As String = ""
    Public strRunwayName As String = ""
    Public strRegion As String = ""
    Public strRegionAsEntered As String = ""
    Public intRunwayLengthAsEntered As Double = 0
    Public intUnitsOfMeasurementRW As Integer = 0
    Public strUserFixName As String = ""
    Public strUserFixNameBaseEnd As String = ""
    Public strUserFixNameReciprocalEnd As String = ""
    Public intUserWaypointNameIsChosen As Integer = 0
    Public intILSBaseEndIsChosen As Integer = 0
    Public intGPSBaseEndIsChosen As Integer = 0
    Public intILSReciprocalEndIsChosen As Integer = 0
    Public intGPSReciprocalEndIsChosen As Integer = 0
    Public boolCopyToFSInstallation1 As Boolean = False
    Public boolCopyToFSInstallation2 As Boolean = False
    Public boolCopyToFSInstallation3 As Boolean = False
    Public boolCopyToFSInstallation4 As Boolean = False
    ''' <summary>
    ''' This is the only numeric field with a nonzero starting value, so code that reads it before
    ''' any assignment gets 200, not 0.
    ''' </summary>
    Public intShrink As Integer = 200
    Public intNumberOfApproaches As Integer = 0
    Public intAnotherRunwayFlag As Integer = 0
    Public intSavedDataIsLoadedFlag As Integer = 0
    ''' <summary>
    ''' Without an initializer, a Boolean field defaults to False, the same value the fields above
    ''' set explicitly. The same holds for the other uninitialized Booleans below.
    ''' </summary>
    Public boolSavedDataExtraIsLoaded As Boolean
    Public boolUserFixes As Boolean
    Public intRegionIndex As Integer = 0
    Public strLatCI As String = ""
    Public strLonCI As String = ""
    Public strLatFI As String = ""
    Public strLonFI As String = ""
    Public intRhoCI As Double = 0
    Public intRhoFI As Double = 0
    Public intThetaTrue As Double = 0
    Public intThetaMag As Double = 0
    Public intRhoRW As Double = 0
    Public intDeviatedTrueHeading As Double = 0
    Public intBaseDeviator As Double = 0
    Public intReciprocalDeviator As Double = 0
    Public intReciprocalDisplacedThreshold As Double = 0
    Public intReciprocalDisplacedThresholdAsEntered As Double = 0
    Public intUnitsOfMeasurementReciprocalDT As Integer = 0
    Public intReciprocalTrueHeading As Double = 0
    Public intBaseDisplacedThreshold As Double = 0
    Public intBaseDisplacedThresholdAsEntered As Double = 0
    Public intUnitsOfMeasurementBaseDT As Integer = 0
    Public intBaseTrueHeading As Double = 0
    Public FSPath1IsChosen As Integer = 0
    Public FSPath2IsChosen As Integer = 0
    Public FSPath3IsChosen As Integer = 0
    Public FSPath4IsChosen As Integer = 0
    Public FSPath5IsChosen As Integer = 0
    Public strLatUserWaypoint As String = ""
    Public strLonUserWaypoint As String = ""
    Public intMagneticHeading As Double = 0
    Public strApproachSegmentText As String = ""
    Public strWaypointSegmentText As String = ""
    Public strWholeFile As String = ""
    Public strReciprocalName As String = ""
    Public strReciprocalDesignator As String = ""
    Public strBaseName As String = ""
    Public strBaseDesignator As String = ""
    Public strFileName As String = ""
    Public strBGLOutput As String = ""
    Public intGPSWaypointDistanceBase As Double = 0
    Public intGPSWaypointDistanceReciprocal As Double = 0
    Public strSummary As String = ""
    Public intGPSWaypointDistanceReciprocalUnitsOfMeasurement As Integer = 0
    Public intGPSWaypointDistanceBaseUnitsOfMeasurement As Integer = 0
    ''' <summary>
    ''' This is evaluated once, when the module's fields are initialized before first use.
    ''' Application.ExecutablePath is the full path of the running executable, including its file
    ''' name, not just its folder.
    ''' </summary>
    Public strAppPath As String = Application.ExecutablePath
    ''' <summary>
    ''' Because it is declared without a size, this array is Nothing until code assigns one, and
    ''' reading its Length or indexing it before then throws a NullReferenceException. Its elements
    ''' are Object, so values of any type can be stored.
    ''' </summary>
    Public arrNamesOfBGLFiles() As Object
    Public strBaseDeviator As String = ""
    Public strReciprocalDeviator As String = ""
    Public boolCompileWasSuccessful As Boolean
    Public boolFormsCanWander As Boolean
    Public strUserDefinedSceneryFolder As String = ""

End Module
