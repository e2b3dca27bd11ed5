Imports Infragistics.Documents
Imports System.Diagnostics
Imports Infragistics
Imports Infragistics.Documents.Excel
Imports System.IO
Imports Infragistics.Win
Imports System.Reflection
Imports Infragistics.Win.AppStyling

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    MyBase.Load

        ' This is skipped in the designer so that opening the form there does not apply the style
        ' library.
        If Not Me.DesignMode Then
            ' The name must match the embedded resource exactly, including the root namespace, or
            ' no stream is returned.
            Dim reader As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Excel_2007_Custom_Packaging_VB.AppStyle.isl")

            StyleManager.Load(reader)

            reader.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Builds a one-cell workbook, saves it through PackageFactory, then lets the shell open it
    ''' with the program registered for .xlsx files.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    btnSave.Click

        ' Create a new Workbook
        Dim workbook As New Workbook(WorkbookFormat.Excel2007)

        ' Create a new worksheet
        Dim worksheet As Worksheet = workbook.Worksheets.Add(My.Resources.TestWorksheetTitle)

        ' Add a cell with some string data
        worksheet.Rows(0).Cells(0).Value = My.Resources.TestWorksheetValue

        ' Get the default file name
        Dim fileName As String = GetDefaultFileName()

        ' Create an instance of our custom package factory
        Dim factory As New PackageFactory()

        ' Save the workbook to the specified file name using the custom package factory
        workbook.Save(fileName, factory)

        ' Open the completed workbook in Excel
        Process.Start(fileName)
    End Sub

    Private  Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    btnLoad.Click

        ' Create an instance of our custom package factory
        Dim factory As New PackageFactory()

        ' Set the default file name
        Me.openFileDialog1.FileName = Me.GetDefaultFileName()

        ' Let the user select a file using the OpenFileDialog
        If (DialogResult.OK = openFileDialog1.ShowDialog(Me)) Then
            ' Load in the file using the custom packages factory
            Dim workbook As Workbook = Workbook.Load(openFileDialog1.FileName, factory)
        End If
    End Sub

    ''' <summary>
    ''' Save and Load share this path, so the open dialog starts at the file the Save button last
    ''' wrote.
    ''' </summary>
    Private Function GetDefaultFileName() As String
        ' Return a default file path for the test file
        Return Path.Combine(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "test.xlsx")
    End Function
End Class
