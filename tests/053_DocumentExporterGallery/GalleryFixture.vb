Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Gives the gallery the folders it reads: a working folder "bin" with "../Resources" beside it,
''' "Resources" where the program looks from its start path (the start path less a trailing
''' "bin", then "Resources\..."), and "../Resources" from its start path (the converters, local
''' font and metafile paths), filled from the built gallery's Resources while the tests run.
''' </summary>
Public Class GalleryFixture
    Implements IDisposable

    Private ReadOnly _oldDirectory As String = Environment.CurrentDirectory
    Private ReadOnly _root As String = Path.Combine(Path.GetTempPath(), "hw-gallery-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _startupResources As String
    Private ReadOnly _createdStartupResources As Boolean
    Private ReadOnly _startupParentResources As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "../Resources"))
    Private ReadOnly _createdStartupParentResources As Boolean

    Public Sub New()
        Dim resources As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(GalleryFixture).Assembly.Location), "../../../Samples/bin/053_DocumentExporterGallery/Resources"))
        Copy(resources, Path.Combine(_root, "Resources"))
        Directory.CreateDirectory(Path.Combine(_root, "bin"))
        Environment.CurrentDirectory = Path.Combine(_root, "bin")
        _startupResources = Application.StartupPath.TrimEnd("b"c, "i"c, "n"c) & "Resources"
        If Not Directory.Exists(_startupResources) Then
            Copy(resources, _startupResources)
            _createdStartupResources = True
        End If
        If Not Directory.Exists(_startupParentResources) Then
            Copy(resources, _startupParentResources)
            _createdStartupParentResources = True
        End If
    End Sub

    Public ReadOnly Property WorkingFolder As String
        Get
            Return Environment.CurrentDirectory
        End Get
    End Property

    Private Shared Sub Copy(ByVal source As String, ByVal target As String)
        Directory.CreateDirectory(target)
        For Each file As String In Directory.GetFiles(source)
            System.IO.File.Copy(file, Path.Combine(target, Path.GetFileName(file)), True)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = _oldDirectory
        If _createdStartupResources Then Directory.Delete(_startupResources, True)
        If _createdStartupParentResources Then Directory.Delete(_startupParentResources, True)
        Directory.Delete(_root, True)
    End Sub
End Class
