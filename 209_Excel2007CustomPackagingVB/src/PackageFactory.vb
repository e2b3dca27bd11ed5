' Gives the workbook save and load calls packages built on System.IO.Packaging, by opening the
' given stream as a Package and wrapping it in PackageWrapper.
Imports System.IO.Packaging
Imports System.IO
Imports Infragistics.Documents.Core
Imports Infragistics.Documents.Core.Packaging

Friend Class PackageFactory
    Implements IPackageFactory
    Public Function Open(ByVal stream As System.IO.Stream, ByVal packageMode As System.IO.FileMode) As Infragistics.Documents.Core.Packaging.IPackage Implements Infragistics.Documents.Core.Packaging.IPackageFactory.Open
        Dim fileAccess As FileAccess

        ' Only FileMode.Open gets read-only access; every other mode gets ReadWrite so the
        ' package's parts can be written.
        If packageMode = FileMode.Open Then
            fileAccess = FileAccess.Read
        Else
            fileAccess = FileAccess.ReadWrite
        End If

        Return New PackageWrapper(Package.Open(stream, packageMode, fileAccess))
    End Function
End Class
