' Gives the running executable's folder, ending in a directory separator, so callers can append a
' bare file name.
Option Strict On
Option Explicit On
Option Infer Off
Module modUtility
    Public Function AppPath() As String
        AppPath = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & System.IO.Path.DirectorySeparatorChar
    End Function
End Module
