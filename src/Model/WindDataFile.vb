' Converts wind counts from a loaded StarDataFile into seven stability rows by sixteen direction
' columns of frequencies and mean speeds, and reads and writes them as a fixed-width text file
' with trailing key=value fields. Every constructor calls Initialize first, and it sizes all
' arrays. Building from a StarDataFile then runs convertFortranMethod, which fills PERD, FRAW,
' UDAV and UDCAT, and then CalculateUBAR, which derives UBAR from them. WriteFileToDisk emits the
' sections in the same order and widths that ReadInFile parses. Validate checks signs and totals
' against My.Settings.WindDataThreshold and recomputes UBAR as a side effect.
Imports StarGet.Modules
Namespace Model
Public Class WindDataFile
    Implements IDataInterface

    ''' <summary>
    ''' Overall mean speed, set by CalculateUBAR as the sum over directions of PERD times the
    ''' FRAW-weighted UDAV of that direction.
    ''' </summary>
    Public Property UBAR As Double
    ''' <summary>
    ''' One entry per direction. After conversion it holds that direction's share of all STAR
    ''' counts, so the entries total 1 when any count is positive.
    ''' </summary>
    Public Property PERD() As Double()
    ''' <summary>
    ''' Harmonic mean speed per stability row and direction column. It stays 0 where that cell had
    ''' no counts.
    ''' </summary>
    Public Property UDCAT As Double(,)
    Public Property UDAV As Double(,)
    ''' <summary>
    ''' After conversion, each direction column holds the fraction of that direction's counts in
    ''' each stability, normalised so the seven rows sum to 1.
    ''' </summary>
    Public Property FRAW As Double(,)
    ''' <summary>
    ''' The only extended field names accepted by ReadInFile and ValidateExtendedAttributes, and the
    ''' order in which WriteFileToDisk writes them.
    ''' </summary>
    Public Property ExtendedAttributeKeys As List(Of String)
    Public Property ExtendedValues As Dictionary(Of String, String)
    ''' <summary>
    ''' Seven labels, one for each stability row index 0 to 6 used by the arrays.
    ''' </summary>
    Public Property StabilityArrayList As List(Of String)
    Public Property FilePath As String Implements IDataInterface.FilePath
    Public Property IsLoaded As Boolean Implements IDataInterface.IsLoaded
    Public ReadOnly Property ErrorMessage As String Implements IDataInterface.ErrorMessage

    Private Const FirstLine As String = ""
    Private Const ExtendedFields As String = "extended data"
    ''' <summary>
    ''' Field widths handed to TextFieldParser.SetFieldWidths. Each array must match the padding
    ''' WriteFileToDisk uses for the same section.
    ''' </summary>
    Private ubarFormat() As Integer = New Integer() {10}
    Private perdFormat() As Integer = New Integer() {6, 6, 6, 6, 6, 6, 6, 6, 6, 6, 6, 6, 6, 6, 6, 6}
    Private udcatFormat() As Integer = New Integer() {5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5}
    Private udavFormat() As Integer = New Integer() {5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5}
    Private frawFormat() As Integer = New Integer() {10, 10, 10, 10, 10, 10, 10}
    Public Sub New()
        Call Initialize()
    End Sub

    ''' <summary>
    ''' Rejects a StarDataFile that is not loaded. It throws instead of returning a status, so a
    ''' caller must catch to learn of a failed conversion or UBAR calculation.
    ''' </summary>
    Public Sub New(ByRef starDataFile As StarDataFile)
        If Not starDataFile.IsLoaded() Then
            Throw New Exception("Trying to convert an unsaved star data file.")
        End If
        Call Initialize()
        Call convertFortranMethod(starDataFile)

        If Not Me.CalculateUBAR() Then
            Throw New Exception("Problem calculating UBAR")
        End If

    End Sub
    ''' <summary>
    ''' Converts counts to fractions of the grand total, then derives per-cell sums, averages and
    ''' normalised frequencies. The loop order matters, because UDAV and UDCAT must use FRAW before
    ''' it is normalised. Example: with a total of 100 and one cell holding 10 counts at speed 2 and
    ''' 10 at speed 4, CAT is 0.1 and 0.1, FRAW is 0.2 and UDAV is (0.2+0.4)/0.2 = 3. UDCAT sums
    ''' 0.25+0.125 = 0.375 and becomes 1/0.375 ≈ 2.667.
    ''' </summary>
    Private Sub convertFortranMethod(ByRef starDataFile As StarDataFile)

        Dim sumOfAllValues As Double = starDataFile.CalculateSumAllFrequencies()

        Dim CAT(7, 16, starDataFile.WindSpeedCount) As Double

        '  Build CAT values for each wind speed section, make the CAT values and convert to frequency
        For i As Integer = 0 To 6
            For id As Integer = 0 To 15
                For iws As Integer = 0 To (starDataFile.WindSpeedCount - 1)
                    ' CAT is indexed by the remapped direction, so every later loop works in the
                    ' order returned by flipDirection.
                    Dim directionIndex As Integer = Me.flipDirection(id)
                    ' Counts that are zero or negative are stored as 0, so CAT never holds a
                    ' negative fraction.
                    If starDataFile.GetStabilityArrayByNumber(i).StabilityArrayData(id, iws) > 0.0 Then
                        CAT(i, directionIndex, iws) = starDataFile.GetStabilityArrayByNumber(i).StabilityArrayData(id, iws) / sumOfAllValues
                    Else
                        CAT(i, directionIndex, iws) = 0.0
                    End If
                Next
            Next
        Next

        '  Calculate FRAW and PERD values for each direction
        For id As Integer = 0 To 15
            For i As Integer = 0 To 6
                For iws As Integer = 0 To (starDataFile.WindSpeedCount - 1)
                    ' At this stage FRAW is a share of the grand total, not yet of its own
                    ' direction.
                    FRAW(i, id) = FRAW(i, id) + CAT(i, id, iws)
                Next
                ' PERD sums the seven stability shares of a direction, giving that direction's
                ' share of all counts.
                PERD(id) = PERD(id) + FRAW(i, id)
            Next
        Next

        '  Calculate UDAV and UDCAT factors
        For id As Integer = 0 To 15
            For i As Integer = 0 To 6
                ' Cells with no counts are skipped to avoid dividing by zero, which leaves their
                ' UDAV and UDCAT at 0.
                If FRAW(i, id) > 0.0 Then
                    For iws As Integer = 0 To (starDataFile.WindSpeedCount - 1)
                        'NOTE: We're using the tabulate difference to get the SPED
                        UDAV(i, id) = UDAV(i, id) + (CAT(i, id, iws) * (starDataFile.WindSpeeds(iws))) / FRAW(i, id)
                        ' This accumulates weight divided by speed, which is the reciprocal of the
                        ' harmonic mean until the next loop inverts it.
                        UDCAT(i, id) = UDCAT(i, id) + (CAT(i, id, iws) / ((starDataFile.WindSpeeds(iws)) * FRAW(i, id)))
                    Next
                End If
            Next
        Next

        '  Calculate UDCAT value
        For id As Integer = 0 To 15
            For i As Integer = 0 To 6
                If UDCAT(i, id) > 0.0 Then
                    UDCAT(i, id) = 1.0 / UDCAT(i, id)
                End If
            Next
        Next

        '  Normalize FRAW by PERD
        For id As Integer = 0 To 15
            ' A direction with no counts keeps an all-zero FRAW column, which ValidateFRAW later
            ' reports as not totalling 1.
            If PERD(id) > 0.0 Then
                For i As Integer = 0 To 6
                    FRAW(i, id) = FRAW(i, id) / PERD(id)
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Maps a STAR direction index to the index used for the direction columns of the arrays,
    ''' delegating to Modules.Helpers.
    ''' </summary>
    Private Function flipDirection(ByVal j As Integer) As Integer
        Return Modules.Helpers.GetWindDirectionFromStarDirection(j)
    End Function
    ''' <summary>
    ''' Fails with an ErrorMessage when FilePath is empty instead of throwing. Otherwise the result
    ''' of WriteFileToDisk is returned.
    ''' </summary>
    Public Function SaveFile() As Boolean Implements IDataInterface.SaveFile
        If _FilePath.Length = 0 Then
            _ErrorMessage = "Can't save a file if the file path isn't set"
            Return False
        Else
            Return WriteFileToDisk()
        End If
    End Function
    ''' <summary>
    ''' Any exception is caught, its message is copied to ErrorMessage and False is returned.
    ''' </summary>
    Private Function WriteFileToDisk() As Boolean
        Dim retVal As Boolean = False

        Try
            Dim writer As IO.StreamWriter = New IO.StreamWriter(_FilePath)

            Dim outputString As String = ""

            writer.WriteLine(FirstLine)
            ' A width of 10 matches ubarFormat.
            writer.WriteLine(Me.UBAR.ToString("###0.00000").PadLeft(10))
            ' The values are concatenated with no separator. Each "0.0000" value under 10 is
            ' exactly 6 characters, for example 0.0625, which lines up with perdFormat.
            outputString = Me.PERD.Aggregate("", Function(current, d) current + d.ToString("0.0000"))
            writer.WriteLine(outputString)

            For i As Integer = 0 To 6
                outputString = ""
                For j As Integer = 0 To 15
                    outputString = outputString + UDCAT(i, j).ToString("#0.00").PadLeft(5)
                Next
                writer.WriteLine(outputString)
            Next

            For i As Integer = 0 To 6
                outputString = ""
                For j As Integer = 0 To 15
                    outputString = outputString + UDAV(i, j).ToString("#0.00").PadLeft(5)
                Next
                writer.WriteLine(outputString)
            Next

            ' FRAW is written transposed: one line per direction holding seven stability values of
            ' width 10. This matches the direction-outer loop in ReadInFile.
            For j As Integer = 0 To 15
                outputString = ""
                For i As Integer = 0 To 6
                    outputString = outputString + FRAW(i, j).ToString("####0.0000").PadLeft(10)
                Next
                writer.WriteLine(outputString)
            Next

            writer.WriteLine(ExtendedFields)
            ' A key in ExtendedAttributeKeys that is absent from ExtendedValues throws here, so
            ' the save fails through the Catch.
            For Each key In ExtendedAttributeKeys
                writer.WriteLine(key + "=" + ExtendedValues(key))
            Next

            writer.Close()
            retVal = True
        Catch ex As Exception
            _ErrorMessage = ex.Message
        End Try
        Return retVal
    End Function
    ''' <summary>
    ''' FilePath is set before parsing, so it changes even when parsing then fails. IsLoaded becomes
    ''' True only after a complete read.
    ''' </summary>
    Public Function LoadFile(path As String) As Boolean Implements IDataInterface.LoadFile
        Dim retVal As Boolean = False
        Try
            If Not IO.File.Exists(path) Then
                Throw New Exception("The file did not exist at path: " + path)
            End If
            _FilePath = path

            Using inFile As New Microsoft.VisualBasic.FileIO.TextFieldParser(path)
                inFile.TextFieldType = FileIO.FieldType.FixedWidth
                Call ReadInFile(inFile)
            End Using
            _IsLoaded = True
            retVal = True
        Catch ex As Exception
            _ErrorMessage = ex.Message
        End Try
        Return retVal
    End Function
    ''' <summary>
    ''' Each section resets the field widths before reading its lines. A bad number or an unknown
    ''' extended key throws back to LoadFile, which records the message.
    ''' </summary>
    Private Sub ReadInFile(ByRef inFile As FileIO.TextFieldParser)
        '  Ignore the FirstLine in the file
        inFile.ReadLine()

        '  Read the Uncorrected Bar value
        '  * NUMBER SPEED UMBAR
        inFile.SetFieldWidths(ubarFormat)
        Dim currentRow As String() = inFile.ReadFields()
        UBAR = Double.Parse(currentRow(0))

        '  Read the frequency of the wind directions for existing stations
        '  * NUMBER DIRECTION PERD(INDEX)
        inFile.SetFieldWidths(perdFormat)
        currentRow = inFile.ReadFields()

        For i As Integer = 0 To 15
            PERD(i) = Double.Parse(currentRow(i))
        Next
        inFile.SetFieldWidths(udcatFormat)
        ' Seven lines, one per stability, each holding sixteen direction values.
        For row As Integer = 0 To 6
            currentRow = inFile.ReadFields
            For column As Integer = 0 To 15
                UDCAT(row, column) = Double.Parse(currentRow(column))
            Next

        Next

        '  Read the function (from the STAR) of the hourly wind speed, stability class and wind  direction
        '  * NUMBER DIRECTION STAB(INDEX)  UDCAT
        inFile.SetFieldWidths(udavFormat)
        For row As Integer = 0 To 6
            currentRow = inFile.ReadFields
            For column As Integer = 0 To 15
                UDAV(row, column) = Double.Parse(currentRow(column))
            Next
        Next

        '  * NUMBER STAB(INDEX)  DIRECTION(INDEX)    FRAW(INDEX)  UDAV
        inFile.SetFieldWidths(frawFormat)
        For column As Integer = 0 To 15
            currentRow = inFile.ReadFields
            For row As Integer = 0 To 6
                FRAW(row, column) = Double.Parse(currentRow(row))
            Next
        Next

        ' Loop for all of the extended fields
        'Ignore the header line
        inFile.ReadLine()
        While Not inFile.EndOfData
            ' The split is limited to two parts, so a value may itself contain '='. A line without
            ' '=' yields one part and throws when the value is read.
            currentRow = inFile.ReadLine().Split(New Char() {"="c}, 2)
            ' Unknown names abort the load, and known names overwrite the empty default set by
            ' Initialize.
            If Not ExtendedAttributeKeys.Contains(currentRow(0)) Then
                Throw New Exception("Found unknown extended field: " + currentRow(0))
            End If
            ExtendedValues(currentRow(0)) = currentRow(1)
        End While
    End Sub

    ''' <summary>
    ''' Only CalculateUBAR, ValidateUDCAT and ValidateUDAV decide the return value, and
    ''' non-short-circuit And runs all three. The PERD, FRAW and extended checks affect the result
    ''' only by throwing; otherwise they just set the message.
    ''' </summary>
    Public Function Validate(ByRef message As String) As Boolean Implements IDataInterface.Validate
        Dim retVal As Boolean = True
        _ErrorMessage = ""
        Try
            retVal = (CalculateUBAR() And ValidateUDCAT() And ValidateUDAV())
            ' Each helper receives the current message and replaces it only while it is empty, so
            ' the first problem found is the one reported.
            _ErrorMessage = ValidatePERD(_ErrorMessage)
            _ErrorMessage = ValidateFRAW(_ErrorMessage)
            _ErrorMessage = ValidateExtendedAttributes(_ErrorMessage)

        Catch ex As Exception
            _ErrorMessage = ex.Message
            retVal = False
        End Try
        message = _ErrorMessage
        Return retVal
    End Function

    ''' <summary>
    ''' An unknown key throws. When the incoming message is empty, only the first listed key missing
    ''' from ExtendedValues is reported.
    ''' </summary>
    Private Function ValidateExtendedAttributes(ByVal startValue As String) As String
        Dim returnString As String = startValue
        Dim loopKey As String
        For Each loopKey In ExtendedValues.Keys
            If Not ExtendedAttributeKeys.Contains(loopKey) Then
                Throw New Exception("Found an unknown extended attribute: " + loopKey)
            End If
        Next
        For Each key In ExtendedAttributeKeys
            If returnString.Length = 0 And (Not ExtendedValues.ContainsKey(key)) Then
                returnString = "Did not find extended attribute: " + key
            End If
        Next
        ValidateExtendedAttributes = returnString
    End Function

    ''' <summary>
    ''' A negative value throws. Otherwise each direction's seven values must total 1 within the
    ''' threshold. For example, a column summing to 0.998 passes only if WindDataThreshold is at
    ''' least 0.002.
    ''' </summary>
    Private Function ValidateFRAW(ByVal startValue As String) As String
        Dim returnString As String = startValue
        Dim totalValue As Double
        For idir As Integer = 0 To 15
            totalValue = 0.0
            For i As Integer = 0 To 6
                If FRAW(i, idir) < 0 Then Throw New Exception("Negative Frequency value")
                totalValue = totalValue + FRAW(i, idir)
            Next i

            If returnString.Length = 0 Then
                If Math.Abs(1.0 - totalValue) > My.Settings.WindDataThreshold Then
                    returnString = "Frequency direction did not total to 1"
                End If
            End If
        Next idir
        Return returnString
    End Function

    ''' <summary>
    ''' Returns True unless it throws, because retVal is never set to False inside the loops.
    ''' </summary>
    Private Function ValidateUDAV() As Boolean
        Dim retVal As Boolean = True
        Dim idir As Integer = 0
        Dim i As Integer = 0
        While idir <= 15 And retVal
            i = 0
            While i <= 6 And retVal
                If UDAV(i, idir) < 0 Then Throw New Exception("Negative Arithmatic Averaged Wind Speed value")
                i = i + 1
            End While
            idir = idir + 1
        End While
        Return retVal
    End Function

    Private Function ValidateUDCAT() As Boolean
        Dim retVal As Boolean = True
        Dim idir As Integer = 0
        Dim i As Integer = 0
        While idir <= 15 And retVal
            i = 0
            While i <= 6 And retVal
                If UDCAT(i, idir) < 0 Then Throw New Exception("Negative HARMONIC Average Wind Speed value")
                i = i + 1
            End While
            idir = idir + 1
        End While
        Return retVal
    End Function

    ''' <summary>
    ''' A negative value throws, and the sixteen entries must total 1 within WindDataThreshold. The
    ''' total is compared only when no earlier message exists.
    ''' </summary>
    Private Function ValidatePERD(ByVal startValue As String) As String
        Dim totalValue As Double = 0.0
        Dim returnString As String = startValue
        For i As Integer = 0 To 15
            If PERD(i) < 0 Then Throw New Exception("Negative Wind direction frequency value")
            totalValue = totalValue + PERD(i)
        Next
        If returnString.Length = 0 Then
            If Math.Abs(1.0 - totalValue) > My.Settings.WindDataThreshold Then
                returnString = "Wind direction frequency direction did not total to 1"
            End If
        End If
        Return returnString
    End Function

    ''' <summary>
    ''' Recomputes UBAR from the arrays. Example: a direction with PERD 0.5 and two stabilities with
    ''' FRAW 0.5 each, at UDAV 2 and 4, adds 0.5 × 3 = 1.5.
    ''' </summary>
    Public Function CalculateUBAR() As Boolean
        Dim retVal As Boolean = False
        Try
            Dim total As Double
            UBAR = 0.0
            For id As Integer = 0 To 15
                total = 0.0
                For j As Integer = 0 To 6
                    total = total + UDAV(j, id) * FRAW(j, id)
                Next
                UBAR = UBAR + total * PERD(id)
            Next
            retVal = True
        Catch ex As Exception
            _ErrorMessage = "Problem calculating Wind direction frequency total: " & ex.Message
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' IsLoaded stays False if the save fails, but FilePath keeps the new path either way.
    ''' </summary>
    Public Function SaveFileAs(newpath As String) As Boolean Implements IDataInterface.SaveFileAs
        Dim retVal As Boolean

        _FilePath = newpath
        _IsLoaded = False
        retVal = SaveFile()
        If retVal Then
            _IsLoaded = True
        End If
        Return retVal
    End Function


    ''' <summary>
    ''' The ReDim upper bounds are inclusive, so PERD gets 16 entries and each 2-D array gets 7 by
    ''' 16. Each extended key is seeded with an empty value so later lookups find it.
    ''' </summary>
    Private Sub Initialize()
        FilePath = ""
        _ErrorMessage = ""
        IsLoaded = False
        UBAR = 0.0
        ReDim PERD(15)
        Call InitializeArray(PERD, 15)
        ReDim UDCAT(6, 15)
        Call InitializeArray(UDCAT, 6, 15)
        ReDim UDAV(6, 15)
        Call InitializeArray(UDAV, 6, 15)
        ReDim FRAW(6, 15)
        Call InitializeArray(FRAW, 6, 15)

        ExtendedAttributeKeys = New List(Of String)
        ExtendedAttributeKeys.Add("StationName")
        ExtendedAttributeKeys.Add("State")
        ExtendedAttributeKeys.Add("Latitude")
        ExtendedAttributeKeys.Add("Longitude")
        ExtendedAttributeKeys.Add("TimeZone")
        ExtendedAttributeKeys.Add("RecordPeriod")
        ExtendedAttributeKeys.Add("AveragePeriodTemperature")
        ExtendedAttributeKeys.Add("Comments")

        ExtendedValues = New Dictionary(Of String, String)
        For Each key In ExtendedAttributeKeys
            ExtendedValues.Add(key, "")
        Next

        StabilityArrayList = New List(Of String)
        StabilityArrayList.Add("A")
        StabilityArrayList.Add("B")
        StabilityArrayList.Add("C")
        StabilityArrayList.Add("D")
        StabilityArrayList.Add("E")
        StabilityArrayList.Add("F")
        StabilityArrayList.Add("G")
    End Sub
    ''' <summary>
    ''' arraySize is the inclusive upper index, matching the bound passed to ReDim.
    ''' </summary>
    Private Sub InitializeArray(ByRef inArray As Double(), arraySize As Integer)
        Dim i As Integer
        For i = 0 To arraySize
            inArray(i) = 0.0
        Next
    End Sub
    Private Sub InitializeArray(ByRef inArray As Double(,), arrayXSize As Integer, arrayYSize As Integer)
        Dim i As Integer
        Dim j As Integer
        For i = 0 To arrayXSize
            For j = 0 To arrayYSize
                inArray(i, j) = 0.0
            Next
        Next
    End Sub

End Class
End Namespace
