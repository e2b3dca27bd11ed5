' Declares one public string constant, usable project-wide without qualifying by module name.
Option Strict On
Option Explicit On

Module modDeclaration
    Public Const PERSISTENT_FILE_NAME As String = "ig_PersistentValues"
End Module
