' Loads exchange-rate records from an XML data file into a grid and lets the user export that grid
' to Excel, PDF or Word in the background, with a button to cancel. On load, a registry lookup
' supplies the data folder, ParseUNDataXML builds the DataTable, the grid is set up with a filter
' row, and the ExportEnded handlers are attached. Each export button closes any window already
' showing that export's file, disables the export buttons and starts the export. The matching
' ExportEnded handler re-enables the buttons and opens the file unless the export was canceled. A
' user close only hides the form so the explorer can show it again.
Imports System.Xml
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid.WordWriter

Namespace SamplesExplorer
Public Class frmAsynchronousExporting
    Implements ISamplesBase

#Region "Private Methods"

    ''' <summary>
    ''' Creates a DataTable from an XML File
    ''' </summary>
    ''' <param name="filename">URI of the xml file</param>
    ''' <returns>DataTable</returns>
    Private Function ParseUNDataXML(ByVal filename As String) As DataTable

        ' Each "record" element becomes one row, and the first attribute of each child element
        ' names a column. When no records exist, the loop does not run and an empty table is
        ' returned.
        Dim dt As New DataTable
        Dim dr As DataRow = Nothing

        ' FileShare.ReadWrite lets the file be opened even if another process has it open for
        ' writing. The stream is closed right after Load because the whole document is then held
        ' in memory.
        Dim fs As New FileStream(filename, System.IO.FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim doc As New XmlDocument()
        doc.Load(fs)
        fs.Close()

        Dim root As XmlNodeList = doc.GetElementsByTagName("record")
        Dim x As Integer = root.Count - 1
        Dim xmlRecordAttributes As XmlAttributeCollection

        For i As Integer = 0 To x
            xmlRecordAttributes = root(i).Attributes

            'Build the list of columns
            For Each objSubNode As XmlNode In root(i).ChildNodes
                ' The loop stops at the first child whose name is already a column. For example,
                ' if the first record has children A, B, C, then columns A, B, C are created, and
                ' a second record A, B, C exits at A and adds nothing.
                If dt.Columns.Contains(objSubNode.Attributes(0).Value) Then Exit For
                dt.Columns.Add(objSubNode.Attributes(0).Value)
            Next
            dr = dt.NewRow()

            'Parse the xml file for data
            For ii As Integer = 0 To root(i).ChildNodes.Count - 1
                Dim d As String = root(i).ChildNodes(ii).InnerText
                ' Values go in by position rather than by name, so every record's children must be
                ' in column order and must not outnumber the columns.
                dr.Item(ii) = d
            Next

            dt.Rows.Add(dr)

        Next

        Return dt

    End Function

    ''' <summary>
    ''' Enable or disable all exporting buttons
    ''' </summary>
    ''' <param name="enabled">Export buttons status</param>
    Private Sub ExportToggle(ByVal enabled As Boolean)
        ' The cancel button is enabled exactly when the export buttons are disabled, so through
        ' the UI only one export can run at a time.
        btnExportExcel.Enabled = enabled
        btnExportPDF.Enabled = enabled
        btnExportWord.Enabled = enabled
        btnCancelExport.Enabled = Not enabled
    End Sub

#End Region  ' Private Methods

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#Region "Export Handlers"

    Private Sub frmAsynchronousExporting_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
        Dim wpVersion As String = "20.2"

        ' Reads the default value of this per-version key under ClassesRoot, which holds the
        ' folder containing the sample XML files.
        regKey = regKey.OpenSubKey(String.Format("Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version{0}\WinDataDir", wpVersion), False)
        Dim filepath As String = TryCast(regKey.GetValue(String.Empty), String)
        regKey.Close()

        'Load the grid with the sample data
        gridData.DataSource = ParseUNDataXML(filepath & "\IMF_ExchangeRates.xml")

        ' hide the OID column
        gridData.DisplayLayout.Bands(0).Columns("OID").Hidden = True

        ' change the filter ui to filter rows
        gridData.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow

        'resize columns
        gridData.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)

        ' Initialize the asynchronous exporting
        AddHandler gridExcelExporter.ExportEnded, AddressOf gridExcelExporter_ExportEnded
        ' These handlers are attached here in code instead of with Handles clauses.
        AddHandler gridDocumentExporter.ExportEnded, AddressOf gridDocumentExporter_ExportEnded
        AddHandler gridWordWriter.ExportEnded, AddressOf gridWordWriter_ExportEnded
    End Sub

    ''' <summary>
    ''' Runs when the background Excel export finishes or is canceled. It restores the buttons
    ''' first, then opens the file from the current working directory through its shell file
    ''' association.
    ''' </summary>
    Private Sub gridExcelExporter_ExportEnded(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportEndedEventArgs)
        ExportToggle(True)
        If Not e.Canceled Then
            Call System.Diagnostics.Process.Start("ExcelExport.xls")
        End If
    End Sub

    Private Sub gridWordWriter_ExportEnded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.WordWriter.ExportEndedEventArgs)
        ExportToggle(True)
        If Not e.Canceled Then
            Call System.Diagnostics.Process.Start("WordExport.doc")
        End If
    End Sub

    Private Sub gridDocumentExporter_ExportEnded(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DocumentExport.ExportEndedEventArgs)
        ExportToggle(True)
        If Not e.Canceled Then
            Call System.Diagnostics.Process.Start("PDFExport.pdf")
        End If
    End Sub

#Region "Button Click handlers"

    Private Sub btnExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click
        ' close the export file before continuing export
        Dim aProcess As Process
        ' Any process whose main window title contains the file's base name is killed, so a copy
        ' opened by an earlier export does not keep the file locked when it is written again. This
        ' must happen before ExportAsync starts.
        Dim processlist As Process() = Process.GetProcesses()
        For Each aProcess In processlist
            If aProcess.MainWindowTitle.Contains("ExcelExport") Then
                aProcess.Kill()
            End If
        Next

        ExportToggle(False)

        Try
            ' If starting the export throws, the Catch shows the message and re-enables the
            ' buttons so the form is not left stuck in the exporting state.
            gridExcelExporter.ExportAsync(gridData, "ExcelExport.xls")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ExportToggle(True)
        End Try
    End Sub

    Private Sub btnExportPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportPDF.Click
        ' close the export file before continuing export
        Dim aProcess As Process
        Dim processlist As Process() = Process.GetProcesses()
        For Each aProcess In processlist
            If aProcess.MainWindowTitle.Contains("PDFExport") Then
                aProcess.Kill()
            End If
        Next

        ExportToggle(False)

        Try
            ' Unlike the Excel and Word exporters, the document exporter needs the output format
            ' passed explicitly.
            gridDocumentExporter.ExportAsync(gridData, "PDFExport.pdf", DocumentExport.GridExportFileFormat.PortableDocumentFormat)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ExportToggle(True)
        End Try
    End Sub

    Private Sub btnExportWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportWord.Click
        ' close the export file before continuing export
        Dim aProcess As Process
        Dim processlist As Process() = Process.GetProcesses()
        For Each aProcess In processlist
            If aProcess.MainWindowTitle.Contains("WordExport") Then
                aProcess.Kill()
            End If
        Next

        ExportToggle(False)

        Try
            gridWordWriter.ExportAsync(gridData, "WordExport.doc")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ExportToggle(True)
        End Try
    End Sub

    ''' <summary>
    ''' The cancel request goes through the grid, not through a specific exporter. The ExportEnded
    ''' handlers then see e.Canceled and skip opening the file.
    ''' </summary>
    Private Sub btnCancelExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelExport.Click
        'Cancel exports
        gridData.CancelAsynchronousExport()
    End Sub

#End Region  ' Button Click Handlers

    Private Sub gridDocumentExporter_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DocumentExport.DocumentExportInitializeRowEventArgs) Handles gridDocumentExporter.InitializeRow
        ' The export works on its own copy of each row, so the row is mapped back to the on-screen
        ' grid row. HiddenResolved is true for rows hidden for any reason, including rows removed
        ' by the filter row, so the export matches what the user sees.
        Dim row As UltraGridRow = gridData.GetRowFromPrintRow(e.Row)
        If (row.HiddenResolved) Then e.SkipRow = True
    End Sub

    Private Sub gridExcelExporter_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportInitializeRowEventArgs) Handles gridExcelExporter.InitializeRow
        Dim row As UltraGridRow = gridData.GetRowFromPrintRow(e.Row)
        If (row.HiddenResolved) Then e.SkipRow = True
    End Sub

    Private Sub gridWordWriter_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.WordWriter.WordWriterInitializeRowEventArgs) Handles gridWordWriter.InitializeRow
        Dim row As UltraGridRow = gridData.GetRowFromPrintRow(e.Row)
        If (row.HiddenResolved) Then e.SkipRow = True
    End Sub

#End Region  ' Export Handlers

#Region "ISamplesBase"

    Private Sub frmAsynchronousExporting_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only closes started by the user are turned into a hide. Other close reasons, such as
        ' application shutdown, proceed normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' When no owner is passed, any owner set earlier is kept.
        If owner IsNot Nothing Then Me.Owner = owner
        MyBase.Show()
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmAsynchronousExporting_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            ' The sample's name is the form's caption text.
            Return Me.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' A new Image is read from disk on every get, from the Previews folder under the
            ' shared graphics path.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\AsynchronousExporting.png")
        End Get
    End Property

#End Region  ' ISampleBase
End Class
End Namespace
