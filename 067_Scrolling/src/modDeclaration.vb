''' <summary>
''' Holds one public string constant, usable anywhere in the project unqualified.
''' </summary>
Module modDeclaration
    Public Const PERSISTENT_FILE_NAME As String = "ig_PersistentValues"
End Module
