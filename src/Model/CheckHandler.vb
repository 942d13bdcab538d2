Namespace Model
''' <summary>
''' A check on one value, such as StarDataFile.CheckForNegative's test of a cell.
''' </summary>
Public Delegate Function CheckHandler(Of T, TResult)(value As T) As TResult
End Namespace
