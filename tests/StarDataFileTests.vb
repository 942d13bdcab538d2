Imports StarGet.Model

Public Class StarDataFileTests
    Private ReadOnly _folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    <Fact>
    Public Sub SavedStarFileReadsBackWithItsValuesAndSpeeds()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(EnumStarDirections.NE, 0) = 0.25
        star.GStabilityArray.StabilityArrayData(EnumStarDirections.NNW, 5) = 0.75
        star.WindSpeeds(5) = 12.5
        Dim path As String = IO.Path.Combine(_folder, "site.str")
        Assert.True(star.SaveFileAs(path))

        Dim read As New StarDataFile()
        Assert.True(read.LoadFile(path), read.ErrorMessage)
        Assert.Equal(0.25, read.AStabilityArray.StabilityArrayData(EnumStarDirections.NE, 0))
        Assert.Equal(0.75, read.GStabilityArray.StabilityArrayData(EnumStarDirections.NNW, 5))
        Assert.Equal(6, read.WindSpeedCount)
        Assert.Equal(12.5, read.WindSpeeds(5))
        Assert.Equal(0.772, read.WindSpeeds(0))
    End Sub

    <Fact>
    Public Sub ValidateReportsALastSpeedLowerThanTheOneBeforeIt()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(0, 0) = 1.0
        star.WindSpeeds = New Double() {0.772, 2.572, 4.373, 6.945, 11.83, 9.774, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        Dim message As String = ""
        Assert.True(star.Validate(message))
        Assert.Equal("Average Wind Speeds must be increasing from the previous column.", message)
    End Sub
End Class
