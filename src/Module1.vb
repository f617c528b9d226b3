''' <summary>
''' Holds two shared global strings that any code in the program can read or write.
''' </summary>
Module Module1
    Public OpenBox As String
    Public ConStr As String
End Module
