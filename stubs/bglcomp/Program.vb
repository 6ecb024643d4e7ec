' Stand-in for the flight simulator SDK's BGL compiler (bglcomp.exe), written for this project
' because the real compiler cannot be had here. It checks the approach XML that modWriter writes
' and, for a file that passes, writes a simple record file beside it. That file is not a real BGL.
Module Program

    Const RecordAirport As Byte = 1
    Const RecordApproach As Byte = 2
    Const RecordWaypoint As Byte = 3

    ''' <summary>
    ''' Each argument is a file pattern, expanded here in the current directory because the caller
    ''' passes "*.xml" unexpanded. Returns 0 when every file passed, 1 otherwise.
    ''' </summary>
    Function Main(ByVal args() As String) As Integer
        Dim files As New List(Of String)
        For Each pattern As String In args
            Dim found() As String = Directory.GetFiles(Directory.GetCurrentDirectory(), pattern)
            Array.Sort(found, StringComparer.OrdinalIgnoreCase)
            For Each f As String In found
                If Not files.Contains(f) Then files.Add(f)
            Next
        Next
        If files.Count = 0 Then
            Console.WriteLine("No files match " & String.Join(" ", args) & ", nothing compiled")
            Return 1
        End If
        Dim failed As Integer = 0
        For Each f As String In files
            If Not CompileFile(f) Then failed += 1
        Next
        Return If(failed = 0, 0, 1)
    End Function

    Function CompileFile(ByVal fileName As String) As Boolean
        Dim name As String = Path.GetFileName(fileName)
        Console.WriteLine("Compiling " & name)
        Dim errors As New List(Of String)
        Dim body As New MemoryStream()
        Dim recordCount As Integer = 0
        Dim doc As XDocument = Nothing
        Try
            doc = XDocument.Load(fileName)
        Catch ex As Exception
            errors.Add("not well-formed XML: " & ex.Message)
        End Try
        If doc IsNot Nothing Then CheckDocument(doc, errors, New BinaryWriter(body), recordCount)

        For Each message As String In errors
            Console.WriteLine(name & ": ERROR: " & message)
        Next
        If errors.Count > 0 Then
            Console.WriteLine(name & ": failed, " & errors.Count & " error(s), no BGL written")
            Return False
        End If

        Dim bglName As String = Path.ChangeExtension(fileName, ".bgl")
        Using writer As New BinaryWriter(File.Create(bglName))
            writer.Write(Text.Encoding.ASCII.GetBytes("BGLS"))
            writer.Write(recordCount)
            writer.Write(body.ToArray())
        End Using
        Console.WriteLine(name & ": compiled to " & Path.GetFileName(bglName) & " (" & recordCount & " records)")
        Return True
    End Function

    ''' <summary>
    ''' Adds a message to errors for each problem found, and writes one record to body for each
    ''' Airport, Approach and Waypoint. The caller keeps the records only when errors stays empty.
    ''' </summary>
    Sub CheckDocument(ByVal doc As XDocument, ByVal errors As List(Of String), ByVal body As BinaryWriter, ByRef recordCount As Integer)
        Dim root As XElement = doc.Root
        If root.Name.LocalName <> "FSData" Then
            errors.Add("the root element is " & root.Name.LocalName & ", not FSData")
            Return
        End If

        ' Every lat and lon attribute in the file, wherever it is.
        For Each a As XAttribute In root.DescendantsAndSelf().Attributes()
            Dim attrName As String = a.Name.LocalName
            If (attrName = "lat" Or attrName = "lon") AndAlso Double.IsNaN(ReadCoordinate(a.Value, attrName = "lat")) Then
                errors.Add(a.Parent.Name.LocalName & " " & IdentOf(a.Parent) & ": " & attrName & " """ & a.Value & """ is not a valid " & If(attrName = "lat", "latitude", "longitude"))
            End If
        Next

        Dim airports As List(Of XElement) = root.Elements("Airport").ToList()
        If airports.Count <> 1 Then
            errors.Add("found " & airports.Count & " Airport elements in FSData, expected exactly 1")
        Else
            Dim airport As XElement = airports(0)
            For Each required As String In New String() {"ident", "lat", "lon", "alt"}
                If airport.Attribute(required) Is Nothing Then errors.Add("Airport has no " & required & " attribute")
            Next
            If airport.Attribute("alt") IsNot Nothing AndAlso Double.IsNaN(ReadNumber(Attr(airport, "alt"))) Then
                errors.Add("Airport alt """ & Attr(airport, "alt") & """ is not a number")
            End If
            body.Write(RecordAirport)
            body.Write(Attr(airport, "ident"))
            body.Write(ReadCoordinate(Attr(airport, "lat"), True))
            body.Write(ReadCoordinate(Attr(airport, "lon"), False))
            recordCount += 1
        End If

        Dim waypointIdents As New HashSet(Of String)
        For Each waypoint As XElement In root.Descendants("Waypoint")
            waypointIdents.Add(Attr(waypoint, "waypointIdent"))
            body.Write(RecordWaypoint)
            body.Write(Attr(waypoint, "waypointIdent"))
            body.Write(Attr(waypoint, "waypointType"))
            body.Write(Attr(waypoint, "waypointRegion"))
            body.Write(ReadCoordinate(Attr(waypoint, "lat"), True))
            body.Write(ReadCoordinate(Attr(waypoint, "lon"), False))
            recordCount += 1
        Next

        For Each approach As XElement In root.Descendants("Approach")
            Dim label As String = "Approach " & Attr(approach, "type") & " runway " & Attr(approach, "runway") & " " & Attr(approach, "designator")
            If Attr(approach, "fixType") = "TERMINAL_WAYPOINT" AndAlso Not waypointIdents.Contains(Attr(approach, "fixIdent")) Then
                errors.Add(label & ": fixIdent """ & Attr(approach, "fixIdent") & """ names no Waypoint in this file")
            End If
            For Each leg As XElement In approach.Elements("ApproachLegs").Elements("Leg")
                If Attr(leg, "fixType") = "TERMINAL_WAYPOINT" AndAlso Not waypointIdents.Contains(Attr(leg, "fixIdent")) Then
                    errors.Add(label & ", Leg " & Attr(leg, "type") & ": fixIdent """ & Attr(leg, "fixIdent") & """ names no Waypoint in this file")
                End If
            Next
            body.Write(RecordApproach)
            body.Write(Attr(approach, "type"))
            body.Write(Attr(approach, "runway"))
            body.Write(Attr(approach, "designator"))
            body.Write(Attr(approach, "fixIdent"))
            recordCount += 1
        Next
    End Sub

    ''' <summary>
    ''' Reads N47.449833 / S33.9 (latitude) or E151.17 / W122.308333 (longitude), or a plain
    ''' decimal number, as signed decimal degrees with S and W negative. Returns NaN otherwise.
    ''' </summary>
    Function ReadCoordinate(ByVal text As String, ByVal isLatitude As Boolean) As Double
        text = text.Trim()
        If text.Length < 2 OrElse Char.IsLetter(text(0)) = False Then Return ReadNumber(text)
        Dim hemisphere As String = text.Substring(0, 1)
        Dim positive As String = If(isLatitude, "N", "E")
        Dim negative As String = If(isLatitude, "S", "W")
        If hemisphere <> positive And hemisphere <> negative Then Return Double.NaN
        Dim digits As String = text.Substring(1)
        If digits.StartsWith("-") Or digits.StartsWith("+") Then Return Double.NaN
        Dim value As Double = ReadNumber(digits)
        Return If(hemisphere = negative, -value, value)
    End Function

    ''' <summary>
    ''' A plain decimal number such as -12.5 or 47, read with the invariant culture. NaN otherwise.
    ''' </summary>
    Function ReadNumber(ByVal text As String) As Double
        Dim value As Double
        Dim style As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint
        If Double.TryParse(text, style, Globalization.CultureInfo.InvariantCulture, value) AndAlso Not Double.IsInfinity(value) Then Return value
        Return Double.NaN
    End Function

    Function Attr(ByVal element As XElement, ByVal attrName As String) As String
        Dim a As XAttribute = element.Attribute(attrName)
        Return If(a Is Nothing, "", a.Value)
    End Function

    Function IdentOf(ByVal element As XElement) As String
        If element.Attribute("ident") IsNot Nothing Then Return element.Attribute("ident").Value
        Return Attr(element, "waypointIdent")
    End Function

End Module
