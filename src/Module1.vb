''' <summary>
''' Declares module-wide state any code in the program can reach: a two-string structure, a list,
''' two AdminTypeLibrary objects and a flag.
''' </summary>
Module Module1
    Structure NicknameStruct
        Dim DN As String
        Dim Nickname As String
    End Structure
    Public NicknameData As New ArrayList
    Public gSystem As AdminTypeLibrary.System
    Public gDomain As AdminTypeLibrary.Domain
    Public blnConnectFlag As Boolean
End Module
