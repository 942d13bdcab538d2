' Declares what a child form exposes: whether it is loaded, its file path, whether it has unsaved
' changes, a type label, and file load, validate and save operations.
Option Explicit On
Option Strict On

Public Interface IChildFormInterface
    ReadOnly Property IsLoaded As Boolean
    ReadOnly Property FilePath As String
    ReadOnly Property IsChanged As Boolean
    ReadOnly Property FormType As String
    Function SaveFile() As Boolean
    Function LoadFile(path As String) As Boolean
    Function ValidateFile(ByRef message As String) As Boolean
    Function SaveFileAs(newpath As String) As Boolean
End Interface
