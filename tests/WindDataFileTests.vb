Imports StarGet.Model

Public Class WindDataFileTests
    Implements IDisposable

    Private ReadOnly _folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' A wind file that passes validation: every direction equally likely, all of it class A.
    ''' </summary>
    Friend Shared Function ValidWindFile() As WindDataFile
        ' The arrays are indexed (class, direction). Every direction has frequency 1/16 and puts
        ' all of its weight on class index 0.
        Dim wind As New WindDataFile()
        For direction As Integer = 0 To 15
            wind.PERD(direction) = 1.0 / 16
            wind.FRAW(0, direction) = 1.0
            wind.UDAV(0, direction) = 3.5
            wind.UDCAT(0, direction) = 3.0
        Next
        Return wind
    End Function

    <Fact>
    Public Sub ConvertingAStarFileGivesEachStarDirectionToItsOppositeWithWeightedSpeeds()
        Dim star As New StarDataFile()
        ' Star N (wind S): A at the first two speeds, B at the first; star E (wind W): D at the third.
        star.AStabilityArray.StabilityArrayData(EnumStarDirections.N, 0) = 0.2
        star.AStabilityArray.StabilityArrayData(EnumStarDirections.N, 1) = 0.2
        star.BStabilityArray.StabilityArrayData(EnumStarDirections.N, 0) = 0.1
        star.DStabilityArray.StabilityArrayData(EnumStarDirections.E, 2) = 0.5
        ' Conversion requires a saved or loaded star file, as the next test shows.
        Assert.True(star.SaveFileAs(IO.Path.Combine(_folder, "site.str")))
        Dim s0 As Double = star.WindSpeeds(0), s1 As Double = star.WindSpeeds(1), s2 As Double = star.WindSpeeds(2)

        Dim wind As New WindDataFile(star)

        Dim south As Integer = EnumWindDirections.S, west As Integer = EnumWindDirections.W
        Assert.Equal(0.5, wind.PERD(south), 10)
        Assert.Equal(0.5, wind.PERD(west), 10)
        Assert.Equal(1.0, wind.PERD.Sum(), 10)
        ' Class shares are divided by the direction total: A 0.4 / 0.5 = 0.8 and B 0.1 / 0.5 =
        ' 0.2. D is class index 3, so W's D share is 1.
        Assert.Equal(0.8, wind.FRAW(0, south), 10)
        Assert.Equal(0.2, wind.FRAW(1, south), 10)
        Assert.Equal(1.0, wind.FRAW(3, west), 10)
        ' `UDAV` is the frequency-weighted mean of the speeds, so equal weights give (s0+s1)/2.
        ' `UDCAT` is the weighted harmonic mean, 0.4 / (0.2/s0 + 0.2/s1).
        Assert.Equal((s0 + s1) / 2, wind.UDAV(0, south), 10)
        Assert.Equal(2 / (1 / s0 + 1 / s1), wind.UDCAT(0, south), 10)
        Assert.Equal(s0, wind.UDAV(1, south), 10)
        Assert.Equal(s2, wind.UDCAT(3, west), 10)
        ' The overall average is the sum of direction frequency × class share × `UDAV`. Directions
        ' without star data, such as N, get zero.
        Assert.Equal(((s0 + s1) / 2 * 0.8 + s0 * 0.2) * 0.5 + s2 * 0.5, wind.UBAR, 10)
        Assert.Equal(0.0, wind.PERD(EnumWindDirections.N))
    End Sub

    <Fact>
    Public Sub AStarFileNeverSavedOrLoadedIsNotConverted()
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Function() New WindDataFile(New StarDataFile()))
        Assert.Equal("Trying to convert an unsaved star data file.", ex.Message)
    End Sub

    <Fact>
    Public Sub SavedWindFileReadsBackWithAllItsValues()
        Dim wind As WindDataFile = ValidWindFile()
        ' Setting class 0 to 0.75 and class 6 to 0.25 keeps direction 2's shares totalling 1.
        ' `UBAR` is recalculated by hand because changing the arrays does not update it here.
        wind.FRAW(0, 2) = 0.75
        wind.FRAW(6, 2) = 0.25
        wind.UDAV(4, 7) = 12.25
        wind.UDCAT(5, 9) = 8.5
        wind.ExtendedValues("StationName") = "Harbour"
        wind.ExtendedValues("Comments") = "mast height=10 m"
        wind.CalculateUBAR()
        Dim path As String = IO.Path.Combine(_folder, "site.wnd")
        Assert.True(wind.SaveFileAs(path), wind.ErrorMessage)

        Dim read As New WindDataFile()
        Assert.True(read.LoadFile(path), read.ErrorMessage)
        ' `UBAR` is compared to five decimals, while the arrays must match exactly.
        Assert.Equal(wind.UBAR, read.UBAR, 5)
        Assert.Equal(wind.PERD, read.PERD)
        Assert.Equal(wind.FRAW, read.FRAW)
        Assert.Equal(wind.UDAV, read.UDAV)
        Assert.Equal(wind.UDCAT, read.UDCAT)
        Assert.Equal("Harbour", read.ExtendedValues("StationName"))
        ' A value that itself contains `=` reads back whole.
        Assert.Equal("mast height=10 m", read.ExtendedValues("Comments"))
        Assert.True(read.IsLoaded)
    End Sub

    <Fact>
    Public Sub AnUnknownExtendedFieldFailsTheLoad()
        Dim path As String = IO.Path.Combine(_folder, "odd.wnd")
        Assert.True(ValidWindFile().SaveFileAs(path))
        ' The file is read as key=value lines, and any key outside the known set fails the whole
        ' load, naming the key.
        IO.File.AppendAllText(path, "Elevation=12" & Environment.NewLine)

        Dim read As New WindDataFile()
        Assert.False(read.LoadFile(path))
        Assert.Equal("Found unknown extended field: Elevation", read.ErrorMessage)
    End Sub

    <Fact>
    Public Sub ValidateAcceptsAValidFileAndReportsNegativesAndTotals()
        Dim message As String = Nothing
        Dim wind As WindDataFile = ValidWindFile()
        Assert.True(wind.Validate(message))
        Assert.Equal("", message)

        wind.FRAW(0, 3) = 0.5
        ' Direction 3's class shares now total 0.5, which is only a warning.
        Assert.True(wind.Validate(message))
        Assert.Equal("Frequency direction did not total to 1", message)

        wind.PERD(3) = 0.0
        Assert.True(wind.Validate(message))
        ' Zeroing direction 3 leaves the directions totalling 15/16. The message now names that
        ' total instead, so only one total warning is reported at a time.
        Assert.Equal("Wind direction frequency direction did not total to 1", message)

        wind.UDAV(2, 4) = -1.0
        Assert.False(wind.Validate(message))
        ' A negative speed fails validation even in class 2, which holds no frequency.
        Assert.Equal("Negative Arithmatic Averaged Wind Speed value", message)
    End Sub
End Class
