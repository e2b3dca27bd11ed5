' Tests PersistentValues, which loads a key-value store from an XML and XSD file pair with GetFile
' and writes it back with PutFile. Each test gets its own uniquely named temp folder, deleted with
' all its contents on Dispose, so runs never see each other's files.
Imports System.IO
Imports Clearing_the_Grid
Imports Xunit

Public Class PersistentValuesTests
    Implements IDisposable

    ''' <summary>
    ''' The "N" format writes the GUID as 32 hex digits without dashes, which keeps the folder name
    ''' unique for each test instance.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "s4-048-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly xml As String
    Private ReadOnly xsd As String

    Public Sub New()
        Directory.CreateDirectory(folder)
        xml = Path.Combine(folder, "values.XML")
        xsd = Path.Combine(folder, "values.XSD")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub WithoutFiles_GetFileStartsEmpty_AndPutFileWritesThePair()
        Dim values As New PersistentValues()

        ' GetFile reports False when the files do not exist yet but keeps the paths, so the later
        ' PutFile succeeds and creates both files.
        Assert.False(values.GetFile(xml, xsd))
        Assert.Equal("none", values.GetValue("Server", "none"))

        values.PutValue("Server", "db1")
        Assert.True(values.PutFile())

        Assert.True(File.Exists(xml))
        Assert.True(File.Exists(xsd))
    End Sub

    <Fact>
    Public Sub SavedValues_ComeBackFromTheFiles_AndAKeyIsKeptOnce()
        Dim values As New PersistentValues()
        values.GetFile(xml, xsd)
        ' The key contains an apostrophe and is written twice; only the second value may survive,
        ' both in memory and in the saved XML.
        values.PutValue("O'Brien", "first")
        values.PutValue("O'Brien", "second")
        values.PutFile()

        Dim reloaded As New PersistentValues()

        Assert.True(reloaded.GetFile(xml, xsd))
        Assert.Equal("second", reloaded.GetValue("O'Brien", ""))
        Assert.Contains("second", File.ReadAllText(xml))
        Assert.DoesNotContain("first", File.ReadAllText(xml))
    End Sub

    <Fact>
    Public Sub PutFile_BeforeGetFile_WritesNothing()
        ' With no earlier GetFile there are no paths to write to, so PutFile returns False.
        Assert.False(New PersistentValues().PutFile())
    End Sub

End Class
