Imports StarGet.Model

Public Class StarDataFileTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own temporary folder, and
    ''' `Dispose` deletes it recursively.
    ''' </summary>
    Private ReadOnly _folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub SavedStarFileReadsBackWithItsValuesAndSpeeds()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(EnumStarDirections.NE, 0) = 0.25
        star.GStabilityArray.StabilityArrayData(EnumStarDirections.NNW, 5) = 0.75
        star.WindSpeeds(5) = 12.5
        Dim path As String = IO.Path.Combine(_folder, "site.str")
        ' NE at the first speed, NNW at the sixth speed and a changed sixth speed all have to
        ' survive a save and a reload.
        Assert.True(star.SaveFileAs(path))

        Dim read As New StarDataFile()
        Assert.True(read.LoadFile(path), read.ErrorMessage)
        Assert.Equal(0.25, read.AStabilityArray.StabilityArrayData(EnumStarDirections.NE, 0))
        Assert.Equal(0.75, read.GStabilityArray.StabilityArrayData(EnumStarDirections.NNW, 5))
        Assert.Equal(6, read.WindSpeedCount)
        Assert.Equal(12.5, read.WindSpeeds(5))
        ' The count of six and the untouched first speed of 0.772 come from the defaults written
        ' by the save.
        Assert.Equal(0.772, read.WindSpeeds(0))
    End Sub

    <Fact>
    Public Sub AFileWithoutGReadsByDirectionTextAndLeavesGNotLoaded()
        ' Rows run from NNW back to N, three decimals, seven speeds, no G table.
        Dim lines As New List(Of String)
        ' Rows are written from NNW back to N, so the assertions below show values are placed by
        ' the direction text, not by row position. Only class C's first value varies: it is the
        ' direction index / 100, so ENE (3) gives 0.030 and NNW (15) gives 0.150.
        For Each stabilityClass As String In {"A", "B", "C", "D", "E", "F"}
            For direction As Integer = 15 To 0 Step -1
                Dim code As String = Modules.Helpers.GetStarDirectionString(CType(direction, EnumStarDirections))
                Dim first As String = If(stabilityClass = "C", (direction / 100).ToString("F3"), "0.000")
                ' Values are five-character fields with no separators between them, and each row
                ' carries seven speeds.
                lines.Add(code.PadLeft(4) & " " & stabilityClass & " " & first & String.Concat(Enumerable.Repeat("0.000", 6)))
            Next
        Next
        lines.Add("These are the average wind speeds in meters per second")
        ' Seven comma-separated speeds set `WindSpeedCount` to 7. With no G rows, G stays unloaded
        ' while the file as a whole still counts as loaded.
        lines.Add("1.000,2.000,3.000,4.000,5.000,6.000,7.500")
        Dim path As String = IO.Path.Combine(_folder, "nog.str")
        IO.File.WriteAllLines(path, lines)

        Dim star As New StarDataFile()
        Assert.True(star.LoadFile(path), star.ErrorMessage)
        Assert.False(star.GStabilityArray.IsLoaded)
        Assert.True(star.IsLoaded)
        Assert.Equal(7, star.WindSpeedCount)
        Assert.Equal(7.5, star.WindSpeeds(6))
        Assert.Equal(0.03, star.CStabilityArray.StabilityArrayData(EnumStarDirections.ENE, 0))
        Assert.Equal(0.15, star.CStabilityArray.StabilityArrayData(EnumStarDirections.NNW, 0))
    End Sub

    <Fact>
    Public Sub AMissingFileOrOneWithTooFewDecimalsIsNotLoaded()
        Dim star As New StarDataFile()
        Dim missing As String = IO.Path.Combine(_folder, "none.str")
        Assert.False(star.LoadFile(missing))
        Assert.Equal("The file did not exist at path: " & missing, star.ErrorMessage)

        Dim coarse As String = IO.Path.Combine(_folder, "coarse.str")
        ' Each value here has one decimal place, which fails the three-to-six-decimal check.
        IO.File.WriteAllText(coarse, "   N A 0.10.10.10.10.10.1" & Environment.NewLine)
        Assert.False(star.LoadFile(coarse))
        Assert.Equal("Star Data File didn't contain at between 3 and 6 decimal places.", star.ErrorMessage)
        Assert.False(star.IsLoaded)
        ' Opening with `FileShare.None` succeeds only if the failed `LoadFile` released its handle
        ' on the file.
        IO.File.Open(coarse, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
    End Sub

    <Fact>
    Public Sub SaveWithoutAPathFails()
        Dim star As New StarDataFile()
        Assert.False(star.SaveFile())
        Assert.Equal("Can't save a file if the file path isn't set", star.ErrorMessage)
    End Sub

    <Fact>
    Public Sub ValidateAcceptsATotalOfOneAndReportsEachRule()
        Dim message As String = Nothing
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(0, 0) = 0.6
        star.GStabilityArray.StabilityArrayData(1, 1) = 0.395
        ' A 0.6 plus G 0.395 totals 0.995, which is within 0.01 of 1, so validation passes with an
        ' empty message.
        Assert.True(star.Validate(message))
        Assert.Equal("", message)

        star.GStabilityArray.StabilityArrayData(1, 1) = 0.38
        Assert.False(star.Validate(message))
        ' A total of 0.98 misses the threshold, and the message quotes the total.
        Assert.StartsWith("Total of stability arrays not within threshold (0.01) of 1.0 (Total is 0.98", message)

        star.WindSpeeds(2) = 0.0
        Assert.False(star.Validate(message))
        ' A zero speed adds its own sentence after the total message, joined by two spaces, so
        ' several rule failures accumulate.
        Assert.EndsWith(")." & "  Average Wind Speeds must be greater than zero.", message)

        star.GStabilityArray.StabilityArrayData(2, 14) = -0.01
        Assert.False(star.Validate(message))
        ' The negative value sits at speed index 14, beyond the six speeds in use, so negatives
        ' are checked across the whole array. This message replaces the earlier ones rather than
        ' adding to them.
        Assert.Equal("There is a negative value in a stability array.", message)

        star.CStabilityArray.IsLoaded = False
        Assert.False(star.Validate(message))
        ' An unloaded class outranks every other rule and is the only message reported.
        Assert.Equal("One of the stability arrays wasn't loaded.", message)
    End Sub

    <Fact>
    Public Sub ValidateChecksTheLastSpeedInUse()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(0, 0) = 1.0
        ' The fifth speed (11.83) exceeds the sixth (9.774), which is only a warning, since
        ' `Validate` still returns True. The zeros past index 5 are not flagged because the count
        ' is 6.
        star.WindSpeeds = New Double() {0.772, 2.572, 4.373, 6.945, 11.83, 9.774, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        Dim message As String = ""
        Assert.True(star.Validate(message))
        Assert.Equal("Average Wind Speeds must be increasing from the previous column.", message)

        star.SetInitialWindSpeeds()
        star.WindSpeedCount = 7
        star.Validate(message)
        ' Raising the count to 7 brings in the seventh initial speed, which is zero, so only
        ' speeds up to the count are checked.
        Assert.Equal("Average Wind Speeds must be greater than zero.", message)

        star.WindSpeedCount = 15
        star.WindSpeeds = New Double() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15}
        Assert.True(star.Validate(message))
        Assert.Equal("", message)
    End Sub
End Class
