Imports StarGet.Model
Imports StarGet.Modules

Public Class HelpersTests
    <Fact>
    Public Sub EverySixteenthCodeTranslatesBothWaysAndUnknownTextThrows()
        ' Each of the 16 values must round-trip through its code in both star order and wind
        ' order.
        For direction As Integer = 0 To 15
            Dim starCode As String = Helpers.GetStarDirectionString(CType(direction, EnumStarDirections))
            Assert.Equal(direction, CInt(Helpers.GetStarDirectionEnum(starCode)))
            Dim windCode As String = Helpers.GetWindDirectionString(CType(direction, EnumWindDirections))
            Assert.Equal(direction, CInt(Helpers.GetWindDirectionEnum(windCode)))
        Next
        ' An out-of-range value gives an empty string, but parsing unknown or empty text throws,
        ' so that empty result cannot be parsed back.
        Assert.Equal("", Helpers.GetStarDirectionString(CType(16, EnumStarDirections)))
        Assert.ThrowsAny(Of Exception)(Function() Helpers.GetStarDirectionEnum("X"))
        Assert.ThrowsAny(Of Exception)(Function() Helpers.GetWindDirectionEnum(""))
    End Sub

    <Fact>
    Public Sub EachStarDirectionMapsToItsOppositeWindDirection()
        For direction As Integer = 0 To 15
            Dim starCode As String = Helpers.GetStarDirectionString(CType(direction, EnumStarDirections))
            ' The opposite code swaps N with S and E with W letter by letter. For example, star
            ' ENE (3) must map to wind WSW (5).
            Dim opposite As String = New String(starCode.Select(Function(c) "SNWE"("NSEW".IndexOf(c))).ToArray())
            Dim windDirection As Integer = Helpers.GetWindDirectionFromStarDirection(direction)
            Assert.Equal(opposite, Helpers.GetWindDirectionString(CType(windDirection, EnumWindDirections)))
        Next
        ' Only keys 0 to 15 exist in the mapping, so 16 raises `KeyNotFoundException` rather than
        ' returning a default.
        Assert.Throws(Of KeyNotFoundException)(Function() Helpers.GetWindDirectionFromStarDirection(16))
    End Sub
End Class
