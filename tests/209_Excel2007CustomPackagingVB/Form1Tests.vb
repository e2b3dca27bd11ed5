' Exercises the sample's custom PackageFactory, through which Workbook creates and opens the
' packaging of .xlsx files. The first test clicks the form's save button and reads the file back
' through the same factory. The second drives the factory directly: it writes a package with one
' part, then reopens it from a read-only stream.
Imports System.IO
Imports Excel_2007_Custom_Packaging_VB
Imports Infragistics.Documents.Excel
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub SaveButton_WritesWorkbookThroughCustomFactory_ThatLoadsBack()
        ' The save button writes test.xlsx next to the running executable. Deleting it first stops
        ' a file left by an earlier run from making File.Exists pass.
        Dim fileName = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "test.xlsx")
        File.Delete(fileName)
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim save = DirectCast(form.Controls.Find("btnSave", True).Single(), Button)
            Try
                save.PerformClick()
            Catch ex As System.ComponentModel.Win32Exception
                ' No program is registered here to open .xlsx files; the workbook is written before that.
            End Try

            Assert.True(File.Exists(fileName))
            ' The load button reads the file the same way.
            Dim loaded = Workbook.Load(fileName, New PackageFactory())
            Assert.Equal("Test Worksheet", loaded.Worksheets(0).Name)
            Assert.Equal("This workbook was saved through a custom package factory.", loaded.Worksheets(0).Rows(0).Cells(0).Value)
        Finally
            form.Close()
            File.Delete(fileName)
        End Try
    End Sub

    <Fact>
    Public Sub Factory_OpensExistingPackageReadOnly_AndNewPackageForWriting()
        Dim fileName = Path.GetTempFileName()
        Try
            Using stream As New FileStream(fileName, FileMode.Create, FileAccess.ReadWrite)
                ' FileMode.Create asks the factory for a new package on the writable stream. The
                ' package is disposed before the file stream and before the file is opened again
                ' below.
                Using package = New PackageFactory().Open(stream, FileMode.Create)
                    package.CreatePart(New Uri("/data.xml", UriKind.Relative), "application/xml")
                End Using
            End Using
            ' A stream that cannot be written is enough for FileMode.Open.
            Using stream = File.OpenRead(fileName)
                Using package = New PackageFactory().Open(stream, FileMode.Open)
                    ' GetParts must list exactly the one part written above; Single fails on zero
                    ' or several.
                    Assert.Equal("/data.xml", package.GetParts().Single().Uri.ToString())
                End Using
            End Using
        Finally
            File.Delete(fileName)
        End Try
    End Sub

End Class
