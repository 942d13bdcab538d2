' Holds the data of a star-format file: seven stability-class grids, labelled A to G, plus a row
' of average wind speeds. LoadFile reads the first line once to work out how many wind-speed
' columns there are and how wide each one is, rewinds, and then parses the grids in A to G order,
' followed by the wind-speed section. The WindSpeedCount set from the file is pushed down to every
' grid and controls how many columns are read, written and checked. SaveFile and SaveFileAs write
' the same layout back. Validate checks that the grids are present and non-negative, that they sum
' to about 1.0, and that the wind speeds are valid.
Imports StarGet.Modules

Namespace Model
''' <summary>
''' One stability class's grid, with one row per direction and one column per wind-speed bin, of
''' which only the first WindSpeedCount columns are read or written.
''' </summary>
Public Class StabilityArray

    Private _stabilityClass As Char
    ''' <summary>
    ''' The bounds (15, 14) give 16 rows by 15 columns. The size stays fixed whatever WindSpeedCount
    ''' is, so unused columns keep the 0.0 set by InitializeArray unless code writes to them.
    ''' </summary>
    Private _stabilityArrayData(15, 14) As Double
    ''' <summary>
    ''' Starts True so that the reader will try to fill the grid. It becomes False when parsing the
    ''' grid fails, and from then on the reader and writer skip this grid.
    ''' </summary>
    Private _IsLoaded As Boolean = True
    Private _windSpeedCount As Integer = 6

    Public ReadOnly Property StabilityClass() As Char
        Get
            Return _stabilityClass
        End Get
    End Property

    Public Property StabilityArrayData() As Double(,)
        Get
            Return _stabilityArrayData
        End Get
        Set(value As Double(,))
            _stabilityArrayData = value
        End Set
    End Property

    Public Property IsLoaded() As Boolean
        Get
            Return _IsLoaded
        End Get
        Set(value As Boolean)
            _IsLoaded = value
        End Set
    End Property

    Public Property WindSpeedCount() As Integer
        Get
            Return _windSpeedCount
        End Get
        Set(value As Integer)
            _windSpeedCount = value
        End Set
    End Property

    Public Sub New()
        ' Nothing converted to Char is ChrW(0), so this grid has no class letter.
        Me.New(Nothing, 6)
    End Sub

    Public Sub New(inClass As Char)
        Me.New(inClass, 6)
    End Sub


    Public Sub New(inClass As Char, inSpeedCount As Integer)
        ' The count is checked before any field is set, so an out-of-range count throws without
        ' building an object.
        If inSpeedCount < MinNumberOfWindSpeeds Or inSpeedCount > MaxNumberOfWindSpeeds Then
            Throw New Exception("The number of speeds was not between 6 and 15")
        End If

        _stabilityClass = inClass
        Me.WindSpeedCount = inSpeedCount

        InitializeArray()
    End Sub

    Private Sub InitializeArray()
        For i As Integer = 0 To 15
            For j As Integer = 0 To 14
                _stabilityArrayData(i, j) = 0.0
            Next
        Next
    End Sub

End Class

Public Class StarDataFile
    Implements IDataInterface

    ''' <summary>
    ''' The seven grids in the fixed A to G order that the reading and writing code depend on. Each
    ''' is built with the default count of six columns.
    ''' </summary>
    Private _AStabilityArray As New StabilityArray("A"c)
    Private _BStabilityArray As New StabilityArray("B"c)
    Private _CStabilityArray As New StabilityArray("C"c)
    Private _DStabilityArray As New StabilityArray("D"c)
    Private _EStabilityArray As New StabilityArray("E"c)
    Private _FStabilityArray As New StabilityArray("F"c)
    Private _GStabilityArray As New StabilityArray("G"c)
    Private _filePath As String = ""
    Private _isLoaded As Boolean = False
    Private _errorMessage As String = ""
    Private _windSpeedCount As Integer = 6
    ''' <summary>
    ''' Six default speeds, copied into the first slots of _windSpeeds by SetInitialWindSpeeds.
    ''' </summary>
    Private ReadOnly _defaultWindSpeeds() As Double = {0.7716667, 2.572222, 4.372778, 6.945, 9.774444, 11.83222}
    ''' <summary>
    ''' Fifteen slots, one for each possible wind-speed column.
    ''' </summary>
    Private _windSpeeds(14) As Double
    ''' <summary>
    ''' This exact line is written before the wind-speed line, and reading compares lines against it
    ''' to find that section.
    ''' </summary>
    Private _windSpeedSeparator As String = "These are the average wind speeds in meters per second"
    ''' <summary>
    ''' Each value field in a file is this many decimals plus two characters wide. LoadFile takes
    ''' the number from the file's first line.
    ''' </summary>
    Private _numberOfDecimals As Integer = 5

    Public Property WindSpeeds() As Double()
        Get
            Return _windSpeeds
        End Get
        Set(value As Double())
            _windSpeeds = value
        End Set
    End Property

    Public Property FilePath() As String Implements IDataInterface.FilePath
        Get
            Return _filePath
        End Get
        Set(value As String)
            _filePath = value
        End Set
    End Property

    Public Property IsLoaded() As Boolean Implements IDataInterface.IsLoaded
        Get
            Return _isLoaded
        End Get
        Set(value As Boolean)
            _isLoaded = value
        End Set
    End Property

    Public ReadOnly Property ErrorMessage() As String Implements IDataInterface.ErrorMessage
        Get
            Return _errorMessage
        End Get
    End Property


    Public Property AStabilityArray() As StabilityArray
        Get
            Return _AStabilityArray
        End Get
        Set(value As StabilityArray)
            _AStabilityArray = value
        End Set
    End Property
    Public Property BStabilityArray() As StabilityArray
        Get
            Return _BStabilityArray
        End Get
        Set(value As StabilityArray)
            _BStabilityArray = value
        End Set
    End Property
    Public Property CStabilityArray() As StabilityArray
        Get
            Return _CStabilityArray
        End Get
        Set(value As StabilityArray)
            _CStabilityArray = value
        End Set
    End Property
    Public Property DStabilityArray() As StabilityArray
        Get
            Return _DStabilityArray
        End Get
        Set(value As StabilityArray)
            _DStabilityArray = value
        End Set
    End Property
    Public Property EStabilityArray() As StabilityArray
        Get
            Return _EStabilityArray
        End Get
        Set(value As StabilityArray)
            _EStabilityArray = value
        End Set
    End Property
    Public Property FStabilityArray() As StabilityArray
        Get
            Return _FStabilityArray
        End Get
        Set(value As StabilityArray)
            _FStabilityArray = value
        End Set
    End Property
    Public Property GStabilityArray() As StabilityArray
        Get
            Return _GStabilityArray
        End Get
        Set(value As StabilityArray)
            _GStabilityArray = value
        End Set
    End Property

    Public Property WindSpeedCount() As Integer
        Get
            Return _windSpeedCount
        End Get
        Set(value As Integer)
            ' The range check runs before anything is stored, so a bad count leaves this object
            ' and its grids unchanged.
            If value < MinNumberOfWindSpeeds Or value > MaxNumberOfWindSpeeds Then
                Throw New Exception("Tried to set a wind speed count below 6 or above 15")
            End If
            _windSpeedCount = value
            ' Copies the new count to all seven grids so that they stay in step with the file.
            SetChildSpeedCounts()
        End Set
    End Property

    Public Sub New()
        SetInitialWindSpeeds()
    End Sub

    Friend Function CalculateSumAllFrequencies() As Double
        ' Sums every cell, including columns past WindSpeedCount. A to F are always counted, but G
        ' is counted only while it is marked loaded, because it may be absent from the file.
        Dim sum As Double = GetStabilitySum(AStabilityArray) + GetStabilitySum(BStabilityArray) +
                            GetStabilitySum(CStabilityArray) + GetStabilitySum(DStabilityArray) +
                            GetStabilitySum(EStabilityArray) + GetStabilitySum(FStabilityArray)
        If GStabilityArray.IsLoaded Then
            sum = sum + GetStabilitySum(GStabilityArray)
        End If
        Return sum
    End Function

    Private Sub SetChildSpeedCounts()
        _AStabilityArray.WindSpeedCount = Me.WindSpeedCount
        _BStabilityArray.WindSpeedCount = Me.WindSpeedCount
        _CStabilityArray.WindSpeedCount = Me.WindSpeedCount
        _DStabilityArray.WindSpeedCount = Me.WindSpeedCount
        _EStabilityArray.WindSpeedCount = Me.WindSpeedCount
        _FStabilityArray.WindSpeedCount = Me.WindSpeedCount
        _GStabilityArray.WindSpeedCount = Me.WindSpeedCount
    End Sub

    Public Function LoadFile(path As String) As Boolean Implements IDataInterface.LoadFile
        Dim responseval As Boolean = False
        Try
            ' Failures are turned into exceptions so that the Catch below can record them in
            ' _errorMessage and return False. _isLoaded is then left as it was.
            If Not System.IO.File.Exists(path) Then
                Throw New Exception("The file did not exist at path: " & path)
            End If
            ' The path is stored before parsing, so it stays set even if parsing fails later.
            _filePath = path
            Using sr As New System.IO.StreamReader(path)
                ' This pass reads only the first line and then rewinds. ReadInFile therefore
                ' starts again at the first grid line.
                SetWindSpeedCountFromFile(sr)
                ReadInFile(sr)
            End Using
            _isLoaded = True
            responseval = True
        Catch ex As Exception
            _errorMessage = ex.Message
        End Try
        Return responseval
    End Function

    Private Sub SetWindSpeedCountFromFile(inFile As System.IO.StreamReader)
        Dim line As String = inFile.ReadLine
        ' The count of dots becomes the column count. For example, a first line holding six values
        ' such as 0.01234 has six dots, so six columns are read.
        Dim numberOfSpeeds As Integer = CountCharacter(line, "."c)
        Me.WindSpeedCount = numberOfSpeeds
        Dim firstLocationIndex As Integer = line.IndexOf(".", 0)
        Dim secondLocationIndex As Integer = line.IndexOf(".", firstLocationIndex + 1)
        ' Neighbouring values are exactly one field apart. With 0.01234 fields the dots are 7
        ' characters apart, and 7 - 2 gives 5 decimals.
        _numberOfDecimals = secondLocationIndex - firstLocationIndex - 2
        If _numberOfDecimals < 3 Or _numberOfDecimals > 6 Then
            Throw New Exception("Star Data File didn't contain at between 3 and 6 decimal places.")
        End If
        ' The reader's buffer has to be discarded as well as seeking the stream back to the start.
        ' Otherwise the next ReadLine would return buffered text from after the first line.
        inFile.DiscardBufferedData()
        inFile.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
    End Sub

    Private Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        Return value.Count(Function(c As Char) c = ch)
    End Function

    Private Sub ReadInFile(ByRef inFile As System.IO.StreamReader)

        ' A to F are required. A parse failure here marks the grid as not loaded and rethrows,
        ' which aborts LoadFile.
        ReadFileForStabilityArray(_AStabilityArray, inFile, False)
        ReadFileForStabilityArray(_BStabilityArray, inFile, False)
        ReadFileForStabilityArray(_CStabilityArray, inFile, False)
        ReadFileForStabilityArray(_DStabilityArray, inFile, False)
        ReadFileForStabilityArray(_EStabilityArray, inFile, False)
        ReadFileForStabilityArray(_FStabilityArray, inFile, False)

        ' G is optional. If it fails, it is only marked as not loaded, and the line that failed is
        ' checked as the wind-speed separator.
        ReadFileForStabilityArray(_GStabilityArray, inFile, True)

        ' Reads the line after G, which is the separator when G was present. Errors are swallowed,
        ' so a missing or bad wind-speed section does not fail the load.
        Try
            Dim line As String = inFile.ReadLine()
            ReadFileForWindSpeeds(inFile, line)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ReadFileForStabilityArray(ByRef aStabilityArray As StabilityArray, ByRef inFile As System.IO.StreamReader, ignoreError As Boolean)
        Dim line As String = ""
        Dim directionString As String
        Dim stabilityClassString As String
        Dim directionValue As Double
        Dim directionEnumResponse As EnumStarDirections
        Dim startPosition As Integer
        ' Field width, for example 7 characters when there are 5 decimals.
        Dim charCount As Integer = _numberOfDecimals + 2
        Try

            ' A grid already marked as not loaded reads nothing and consumes no lines.
            If Not aStabilityArray.IsLoaded Then
                Return
            End If

            ' Reads exactly 16 lines, one per direction, and places each value in the row given by
            ' the line's direction label rather than by the line's position.
            For i As Integer = 0 To 15
                line = inFile.ReadLine()

                ' The label layout is a 4-character direction, a space, then the class letter.
                ' This matches what WriteStabilityArray writes.
                directionString = Trim(line.Substring(0, 4))
                stabilityClassString = Trim(line.Substring(5, 2))

                ' The line must carry this grid's class letter. A line that is missing or belongs
                ' to another class fails here.
                If aStabilityArray.StabilityClass <> stabilityClassString Then Throw New Exception("Did not find the proper stability array in the line")

                For j As Integer = 0 To WindSpeedCount - 1
                    ' Field j starts after the 7-character label written by WriteStabilityArray,
                    ' so the first value starts at column 7 whatever the field width.
                    startPosition = 7 + (charCount) * j
                    directionValue = Double.Parse(line.Substring(startPosition, charCount))
                    directionEnumResponse = Helpers.GetStarDirectionEnum(directionString)
                    aStabilityArray.StabilityArrayData(directionEnumResponse, j) = directionValue
                Next

            Next

        Catch ex As Exception
            ' Any failure, including a line that is too short, a value that cannot be parsed, or
            ' an unknown direction, marks the grid as not loaded before the error is either
            ' rethrown or swallowed.
            aStabilityArray.IsLoaded = False
            If Not ignoreError Then Throw
            ' When the failed line is the separator, the wind speeds that follow are still read.
            ReadFileForWindSpeeds(inFile, line)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing unless the line is the separator. If it is, the next line is split on commas
    ''' and each piece is parsed as a speed.
    ''' </summary>
    Private Sub ReadFileForWindSpeeds(ByRef inFile As System.IO.StreamReader, line As String)

        If line = _windSpeedSeparator Then
            line = inFile.ReadLine()
            Dim words() As String = line.Split(New Char() {","c})
            Dim curWindSpeed As Double
            Dim gotSpeeds As Integer = 0
            ' Works on a copy, so _windSpeeds changes only after every piece has parsed. Slots
            ' after the last value read keep their earlier values.
            Dim readSpeeds() As Double = CType(_windSpeeds.Clone(), Double())
            For Each windspeed As String In words
                curWindSpeed = Double.Parse(windspeed)

                readSpeeds(gotSpeeds) = curWindSpeed
                gotSpeeds += 1
            Next
            _windSpeeds = readSpeeds
            ' The field is assigned directly, so the range check and SetChildSpeedCounts do not
            ' run for this count.
            _windSpeedCount = gotSpeeds
        End If


    End Sub

    Public Function SaveFile() As Boolean Implements IDataInterface.SaveFile
        ' An empty path sets an error message and returns False without touching the disk.
        If _filePath.Length = 0 Then
            _errorMessage = "Can't save a file if the file path isn't set"
            Return False
        End If
        Return WriteFileToDisk()
    End Function

    Private Function WriteFileToDisk() As Boolean
        Dim responseOK As Boolean = True
        Dim outFile As System.IO.StreamWriter = New System.IO.StreamWriter(_filePath)
        ' VB's And does not short-circuit, so every section is written, in the A to G and then
        ' wind-speed order that LoadFile expects.
        responseOK = responseOK And _
                     WriteStabilityArray(outFile, _AStabilityArray) And _
                     WriteStabilityArray(outFile, _BStabilityArray) And _
                     WriteStabilityArray(outFile, _CStabilityArray) And _
                     WriteStabilityArray(outFile, _DStabilityArray) And _
                     WriteStabilityArray(outFile, _EStabilityArray) And _
                     WriteStabilityArray(outFile, _FStabilityArray) And _
                     WriteStabilityArray(outFile, _GStabilityArray) And _
                     WriteWindSpeedArrayToDisk(outFile)
        outFile.Close()
        Return responseOK

    End Function

    ''' <summary>
    ''' Writes the separator line, then the first WindSpeedCount speeds on one line,
    ''' comma-separated, with three decimals each.
    ''' </summary>
    Private Function WriteWindSpeedArrayToDisk(ByRef outFile As System.IO.StreamWriter) As Boolean
        Dim responseOK As Boolean = True
        Dim windSpeeds As String = ""
        Dim isFirst As Boolean = True
        outFile.WriteLine(_windSpeedSeparator)
        For i As Integer = 0 To Me.WindSpeedCount - 1
            If Not isFirst Then
                windSpeeds &= ","
            Else
                isFirst = False
            End If
            windSpeeds &= FormatWindSpeed(Me.WindSpeeds(i))
        Next
        outFile.WriteLine(windSpeeds)
        Return responseOK

    End Function

    Private Function WriteStabilityArray(ByRef outFile As System.IO.StreamWriter, ByRef aStabilityArray As StabilityArray) As Boolean
        Dim stabilityString As String = " " & aStabilityArray.StabilityClass & " "

        ' A grid marked as not loaded writes no lines at all, which is how an absent G stays
        ' absent on saving.
        If Not aStabilityArray.IsLoaded Then Return True

        For i As Integer = 0 To 15
            ' The direction is padded to 4 characters and followed by " X ", which makes the
            ' 7-character label that the reader expects.
            Dim dataString As String = PadDirection(Helpers.GetStarDirectionString(CType(i, EnumStarDirections))) & stabilityString
            For j As Integer = 0 To Me.WindSpeedCount - 1
                dataString &= FormatDouble(aStabilityArray.StabilityArrayData(i, j))
            Next
            outFile.WriteLine(dataString)
        Next
        Return True
    End Function

    Private Function FormatDouble(v As Double) As String
        ' Five fixed decimals, so a value below 10 such as 0.01234 fills 7 characters. That is the
        ' field width the reader uses for a 5-decimal file.
        Return v.ToString("F5")
    End Function

    Private Function FormatWindSpeed(v As Double) As String
        Return v.ToString("F3")
    End Function

    Private Function PadDirection(inDirection As String) As String
        Return inDirection.PadLeft(4)
    End Function

    Public Function SaveFileAs(newpath As String) As Boolean Implements IDataInterface.SaveFileAs
        ' _isLoaded is cleared during the save and set again only if the save reports success.
        _filePath = newpath
        _isLoaded = False
        Dim response As Boolean = SaveFile()
        If response Then _isLoaded = True
        Return response
    End Function

    Public Function Validate(ByRef message As String) As Boolean Implements IDataInterface.Validate
        Dim responseOK As Boolean = True
        ' The message is rebuilt on each call. Each failed check sets or adds to it, and the
        ' result is also copied to the ByRef message.
        _errorMessage = ""

        ' Only A to F must be loaded, because G is optional.
        responseOK = responseOK And
                     AStabilityArray.IsLoaded And
                     BStabilityArray.IsLoaded And
                     CStabilityArray.IsLoaded And
                     DStabilityArray.IsLoaded And
                     EStabilityArray.IsLoaded And
                     FStabilityArray.IsLoaded

        If Not responseOK Then
            _errorMessage = "One of the stability arrays wasn't loaded."
            GoTo ExitFunction
        End If

        ' The negative check covers all seven grids. For a G that is not loaded, it checks
        ' whatever data that grid still holds.
        responseOK = responseOK And
                        CheckForNegative(AStabilityArray) And
                        CheckForNegative(BStabilityArray) And
                        CheckForNegative(CStabilityArray) And
                        CheckForNegative(DStabilityArray) And
                        CheckForNegative(EStabilityArray) And
                        CheckForNegative(FStabilityArray) And
                        CheckForNegative(GStabilityArray)

        If Not responseOK Then
            _errorMessage = "There is a negative value in a stability array."
            GoTo ExitFunction
        End If

        Dim AllFrequencies As Double = CalculateSumAllFrequencies()
        ' For example, with a threshold of 0.001, a total of 0.9995 passes (difference 0.0005) and
        ' a total of 0.998 fails (difference 0.002).
        responseOK = (Math.Abs(1.0 - AllFrequencies) < My.Settings.StarDataThreshold)

        If Not responseOK Then
            _errorMessage = "Total of stability arrays not within threshold (" & My.Settings.StarDataThreshold.ToString() & ") of 1.0 (Total is " & AllFrequencies.ToString() & ")."
        End If

        ' Wind speed problems only append to the message; they never make Validate return False,
        ' so the result stays that of the threshold check.
        ValidateWindSpeeds(_errorMessage)

ExitFunction:
        message = _errorMessage
        Return responseOK
    End Function

    Private Function ValidateWindSpeeds(ByRef pErrorMessage As String) As Boolean
        ' A message of five characters or fewer counts as empty, so the first added error is not
        ' preceded by the two-space separator.
        Dim hasMessage As Boolean = pErrorMessage.Length > 5
        Dim windSpeed As Double = 0.0
        Dim hasGivenGreaterThanZeroError As Boolean = False
        Dim hasGivenIncreasingFirstError As Boolean = False
        Dim response As Boolean = True
        For i As Integer = 0 To Me.WindSpeedCount - 1
            windSpeed = Me.WindSpeeds(i)

            ' Each kind of error is added at most once, however many columns break the rule.
            If windSpeed <= 0.0 And Not hasGivenGreaterThanZeroError Then
                response = False
                If hasMessage Then
                    pErrorMessage &= "  "
                Else
                    hasMessage = True
                End If
                hasGivenGreaterThanZeroError = True
                pErrorMessage &= "Average Wind Speeds must be greater than zero."
            End If

            ' Each column must be smaller than the next one, but the check is skipped when the
            ' next speed is zero or less, since the zero error already covers that case. For
            ' example, speeds 2.0 and 1.5 give the increasing error, while 2.0 and 0.0 give only
            ' the zero error.
            If i < (Me.WindSpeedCount - 1) AndAlso Not hasGivenIncreasingFirstError AndAlso windSpeed >= Me.WindSpeeds(i + 1) AndAlso Me.WindSpeeds(i + 1) > 0.0 Then
                response = False
                If hasMessage Then
                    pErrorMessage = pErrorMessage & "  "
                Else
                    hasMessage = True
                End If
                hasGivenIncreasingFirstError = True
                pErrorMessage = pErrorMessage & "Average Wind Speeds must be increasing from the previous column."
            End If

        Next

        Return response

    End Function

    Private Function CheckForNegative(ByRef inStabilityArray As StabilityArray) As Boolean
        Dim isNonNegative As Func(Of Double, Boolean) = Function(check As Double) check >= 0.0
        ' Folds over all 240 cells, including unused columns, and returns False if any cell is
        ' below zero.
        Return inStabilityArray.StabilityArrayData.Cast(Of Double)().Aggregate(Of Boolean)(True, Function(current As Boolean, d As Double) current And isNonNegative(d))
    End Function

    Private Function GetStabilitySum(ByRef pStabilityArray As StabilityArray) As Double
        ' Sums every cell, so unused columns add to the total unless they are zero.
        Return pStabilityArray.StabilityArrayData.Cast(Of Double)().Sum()
    End Function

    Friend Function GetStabilityArrayByNumber(selectionarray As Integer) As StabilityArray
        ' Numbers 0 to 6 map to A to G in the same order used for reading and writing. Any other
        ' number throws.
        Select Case selectionarray
            Case 0
                Return AStabilityArray

            Case 1
                Return BStabilityArray

            Case 2
                Return CStabilityArray

            Case 3
                Return DStabilityArray

            Case 4
                Return EStabilityArray

            Case 5
                Return FStabilityArray

            Case 6
                Return GStabilityArray

            Case Else
                Throw New Exception("Invalid selection passed in")

        End Select
    End Function

    Friend Function GetValueBySelector(selectionarray As Integer, direction As Integer, windSpeedIndex As Integer) As Double
        Dim selectedStabilityArray As StabilityArray = GetStabilityArrayByNumber(selectionarray)
        ' The direction is the row index and windSpeedIndex is the column index. Indexes outside 0
        ' to 15 or 0 to 14 throw from the array access.
        Return selectedStabilityArray.StabilityArrayData(direction, windSpeedIndex)
    End Function

    Public Sub SetInitialWindSpeeds()
        ' Fills slots 0 to 5 with the defaults and sets every remaining slot to zero. This runs
        ' from the constructor before any file is read.
        _defaultWindSpeeds.CopyTo(WindSpeeds, 0)

        For i As Integer = _defaultWindSpeeds.Length To WindSpeeds.Length - 1
            WindSpeeds(i) = 0
        Next

    End Sub
End Class


End Namespace
