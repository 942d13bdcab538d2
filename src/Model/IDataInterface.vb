' Declares the contract for a data object that loads, validates and saves a file, and reports
' failures through a read-only error message.
Option Explicit On
Option Strict On

Namespace Model
Public Interface IDataInterface
    Property FilePath As String
    Property IsLoaded As Boolean
    ReadOnly Property ErrorMessage As String
    Function SaveFile() As Boolean
    Function LoadFile(path As String) As Boolean
    Function Validate(ByRef message As String) As Boolean
    Function SaveFileAs(newpath As String) As Boolean
End Interface
End Namespace
