' Holds limits on wind speeds, directions and categories, and converts compass directions between
' the sixteen-point star and wind enumerations and their text abbreviations. Each enum-to-string
' function is a Select that returns an empty string for an unlisted value, while each
' string-to-enum function throws instead. Star indices become wind indices through a shared lookup
' table that mirrors the compass, so star 1 becomes wind 7 and star 9 becomes wind 15. No state is
' kept beyond that table, and the functions can be called in any order.
Option Explicit On
Option Strict On

Namespace Modules
Public Module Helpers
    ''' <summary>
    ''' This module never checks either limit itself; it only exposes them as constants, 15 at most
    ''' and 6 at least.
    ''' </summary>
    Public Const MaxNumberOfWindSpeeds As Integer = 15

    Public Const MinNumberOfWindSpeeds As Integer = 6
    ' standard wind file 15 directions, two files for Zero direction
    Public Const NumberOfDirections As Integer = 15

    Public Const NumberOfCategories As Integer = 6

    ''' <summary>
    ''' Maps each star index 0 to 15 to a wind index equal to (24 - star) mod 16. For example, star
    ''' 3 gives 21 mod 16 = 5, and star 12 gives 12 mod 16 = 12. The mapping is one-to-one and
    ''' mirrors the compass about indices 4 and 12, so applying it twice returns the starting index.
    ''' It is a single public instance shared by all callers.
    ''' </summary>
    Public StarToWindDirections As New Dictionary(Of Integer, Integer) From
        {
            {0, 8},
            {1, 7},
            {2, 6},
            {3, 5},
            {4, 4},
            {5, 3},
            {6, 2},
            {7, 1},
            {8, 0},
            {9, 15},
            {10, 14},
            {11, 13},
            {12, 12},
            {13, 11},
            {14, 10},
            {15, 9}
        }

    ''' <summary>
    ''' A value outside the sixteen named members, such as an integer cast to the enum, matches no
    ''' Case and falls through to the empty string instead of raising an error.
    ''' </summary>
    Public Function GetStarDirectionString(inStarDirection As Model.EnumStarDirections) As String
        Select Case inStarDirection
            Case Model.EnumStarDirections.N
                Return "N"
            Case Model.EnumStarDirections.NNE
                Return "NNE"
            Case Model.EnumStarDirections.NE
                Return "NE"
            Case Model.EnumStarDirections.ENE
                Return "ENE"
            Case Model.EnumStarDirections.E
                Return "E"
            Case Model.EnumStarDirections.ESE
                Return "ESE"
            Case Model.EnumStarDirections.SE
                Return "SE"
            Case Model.EnumStarDirections.SSE
                Return "SSE"
            Case Model.EnumStarDirections.S
                Return "S"
            Case Model.EnumStarDirections.SSW
                Return "SSW"
            Case Model.EnumStarDirections.SW
                Return "SW"
            Case Model.EnumStarDirections.WSW
                Return "WSW"
            Case Model.EnumStarDirections.W
                Return "W"
            Case Model.EnumStarDirections.WNW
                Return "WNW"
            Case Model.EnumStarDirections.NW
                Return "NW"
            Case Model.EnumStarDirections.NNW
                Return "NNW"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Inverse of GetStarDirectionString for the sixteen abbreviations. Any other text, including
    ''' an empty string or Nothing, reaches Case Else and raises a general Exception instead of
    ''' returning a value.
    ''' </summary>
    Public Function GetStarDirectionEnum(inDirection As String) As Model.EnumStarDirections
        ' result stays True unless Case Else runs. In that case outValue is never assigned and
        ' keeps the enum's default zero.
        Dim result As Boolean = True
        Dim outValue As Model.EnumStarDirections
        Select Case inDirection
            Case "N"
                outValue = Model.EnumStarDirections.N
            Case "NNE"
                outValue = Model.EnumStarDirections.NNE
            Case "NE"
                outValue = Model.EnumStarDirections.NE
            Case "ENE"
                outValue = Model.EnumStarDirections.ENE
            Case "E"
                outValue = Model.EnumStarDirections.E
            Case "ESE"
                outValue = Model.EnumStarDirections.ESE
            Case "SE"
                outValue = Model.EnumStarDirections.SE
            Case "SSE"
                outValue = Model.EnumStarDirections.SSE
            Case "S"
                outValue = Model.EnumStarDirections.S
            Case "SSW"
                outValue = Model.EnumStarDirections.SSW
            Case "SW"
                outValue = Model.EnumStarDirections.SW
            Case "WSW"
                outValue = Model.EnumStarDirections.WSW
            Case "W"
                outValue = Model.EnumStarDirections.W
            Case "WNW"
                outValue = Model.EnumStarDirections.WNW
            Case "NW"
                outValue = Model.EnumStarDirections.NW
            Case "NNW"
                outValue = Model.EnumStarDirections.NNW
            Case Else
                result = False
        End Select
        ' Throwing here stops that zero default from being returned as though it were a real
        ' parsed direction.
        If Not result Then Throw New Exception("Unable to translate direction")
        Return outValue
    End Function
    ''' <summary>
    ''' Same text mapping as GetStarDirectionString, but for the wind enumeration; unlisted values
    ''' likewise yield an empty string.
    ''' </summary>
    Public Function GetWindDirectionString(inWindDirection As Model.EnumWindDirections) As String
        Select Case inWindDirection
            Case Model.EnumWindDirections.N
                Return "N"
            Case Model.EnumWindDirections.NNE
                Return "NNE"
            Case Model.EnumWindDirections.NE
                Return "NE"
            Case Model.EnumWindDirections.ENE
                Return "ENE"
            Case Model.EnumWindDirections.E
                Return "E"
            Case Model.EnumWindDirections.ESE
                Return "ESE"
            Case Model.EnumWindDirections.SE
                Return "SE"
            Case Model.EnumWindDirections.SSE
                Return "SSE"
            Case Model.EnumWindDirections.S
                Return "S"
            Case Model.EnumWindDirections.SSW
                Return "SSW"
            Case Model.EnumWindDirections.SW
                Return "SW"
            Case Model.EnumWindDirections.WSW
                Return "WSW"
            Case Model.EnumWindDirections.W
                Return "W"
            Case Model.EnumWindDirections.WNW
                Return "WNW"
            Case Model.EnumWindDirections.NW
                Return "NW"
            Case Model.EnumWindDirections.NNW
                Return "NNW"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Parses a wind abbreviation with the same flag-then-throw pattern as GetStarDirectionEnum, so
    ''' unknown text throws.
    ''' </summary>
    Public Function GetWindDirectionEnum(inDirection As String) As Model.EnumWindDirections
        Dim result As Boolean = True
        Dim outValue As Model.EnumWindDirections
        Select Case inDirection
            Case "N"
                outValue = Model.EnumWindDirections.N
            Case "NNE"
                outValue = Model.EnumWindDirections.NNE
            Case "NE"
                outValue = Model.EnumWindDirections.NE
            Case "ENE"
                outValue = Model.EnumWindDirections.ENE
            Case "E"
                outValue = Model.EnumWindDirections.E
            Case "ESE"
                outValue = Model.EnumWindDirections.ESE
            Case "SE"
                outValue = Model.EnumWindDirections.SE
            Case "SSE"
                outValue = Model.EnumWindDirections.SSE
            Case "S"
                outValue = Model.EnumWindDirections.S
            Case "SSW"
                outValue = Model.EnumWindDirections.SSW
            Case "SW"
                outValue = Model.EnumWindDirections.SW
            Case "WSW"
                outValue = Model.EnumWindDirections.WSW
            Case "W"
                outValue = Model.EnumWindDirections.W
            Case "WNW"
                outValue = Model.EnumWindDirections.WNW
            Case "NW"
                outValue = Model.EnumWindDirections.NW
            Case "NNW"
                outValue = Model.EnumWindDirections.NNW
            Case Else
                result = False
        End Select
        If Not result Then Throw New Exception("Unable to translate direction")
        Return outValue
    End Function

    ''' <summary>
    ''' Takes a plain integer rather than the enum and looks it up in StarToWindDirections, so 9
    ''' returns 15. A key outside 0 to 15 makes the dictionary indexer throw KeyNotFoundException.
    ''' </summary>
    Public Function GetWindDirectionFromStarDirection(starDirection As Integer) As Integer
        Return StarToWindDirections(starDirection)
    End Function
End Module
End Namespace
