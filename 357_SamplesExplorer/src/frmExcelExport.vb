#Region "Imports"
Imports System.ComponentModel
#End Region

Namespace SamplesExplorer
Public Class frmExcelExport
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    ''' <summary>
    ''' True only while InitializeComponent runs.
    ''' </summary>
    Private m_bInInit As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_bInInit = False

        'Add any initialization after the InitializeComponent() call
        InitializeForm()

    End Sub

#Region " Locals "
    Dim m_ADOFlights As clsADOFlights
#End Region

#Region " Form Functions "
    Private Sub InitializeForm()

        ' Load Data from ADO
        LoadFlightsData()

        'allow row summaries for presentation purposes only
        If m_ADOFlights.DBExists = True Then
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns(0).AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns(1).AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True
        End If

        ' Default paths sit in the startup folder, and the user may edit them before exporting.
        Me.exportFileName.Text = Application.StartupPath & "\Test.xls"
        Me.exportFileNamexlsxFormat.Text = Application.StartupPath & "\Test1.xlsx"

    End Sub

    Private Sub LoadFlightsData()

        Dim DataSrc As clsADOFlights

        ' Created once and reused on later loads.
        If m_ADOFlights Is Nothing Then
            m_ADOFlights = New clsADOFlights
        End If

        If m_ADOFlights.DBExists = True Then
            DataSrc = m_ADOFlights
            Me.UltraGrid1.SetDataBinding(DataSrc.GetDataSet, _
                    DataSrc.GetRootTable)
        Else
            ' Without a database the grid stays unbound.
            Exit Sub
        End If

        ' clean up
        DataSrc = Nothing

    End Sub
#End Region

#Region " Event Handlers "

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' use the vertical view style
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        ' set the visible position of the flight column
        e.Layout.Bands(0).Columns(0).Header.VisiblePosition = 0

        ' hide the hidden columns
        e.Layout.Bands(1).Columns(0).Hidden = True
        ' These indexes assume the bound data set yields at least three bands.
        e.Layout.Bands(2).Columns(0).Hidden = True

    End Sub

#End Region

#Region " ISamplesBase Implementation "

    '----------------------------------------------------------------
    'Procedure Name   : HideMe

    'Purpose:
    'This procedure hides the control. This is useful if the control's
    'Dispose methods were not called before this control goes away, in
    'which case all the helper forms / other windows are not unloaded.
    'In this case, the calling template calls this routine before unloading
    'this control and this will take care of removing any showing forms
    '----------------------------------------------------------------
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        'Use Show method instead of ShowDialog as Show gives controller to container for activation.
        If Not (owner Is Nothing) Then Me.Owner = owner
        Me.Show()
        'Procedure Name   : ShowMe
        'Set Properties on Parent Form so that options menu item will work
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True


    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return Me.lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Each read loads a new image from disk, so the file must exist at every access.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\ExcelExport.png")
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

#Region " Event Handlers "

    Private Sub lblDescription_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDescription.Click

    End Sub

#Region " Export Handling "

    Dim totalRowNum As Integer
    Private Sub ExportToFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportToFile.Click
        Dim starttime As DateTime = DateTime.Now

        Try
            ' Any exception shows the same generic message and its details are discarded.
            Me.UltraGridExcelExporter1.Export(UltraGrid1, Me.exportFileName.Text)
            Dim elapsedTime As TimeSpan = DateTime.Now.Subtract(starttime)
            ' Whole seconds come from the truncated total, so minutes are kept: an export of 65.25 s
            ' reports 65 and 250.
            MessageBox.Show(String.Format(My.Resources.Resources.frmExcelExport_ExportedRowsTime, totalRowNum, CInt(Math.Truncate(elapsedTime.TotalSeconds)), elapsedTime.Milliseconds) + ControlChars.CrLf + ControlChars.CrLf + My.Resources.Resources.frmExcelExport_File + Me.exportFileName.Text)
        Catch
            MessageBox.Show(My.Resources.Resources.frmExcelExport_ErrorMessage, My.Resources.Resources.frmExcelExport_ErrorTitle)
        End Try
    End Sub

    Private Sub btnExportxlsxFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportxlsxFormat.Click
        Dim starttime As DateTime = DateTime.Now
        Try
            ' This differs from the older-format handler only in the target path.
            Me.UltraGridExcelExporter1.Export(UltraGrid1, Me.exportFileNamexlsxFormat.Text)
            Dim elapsedTime As TimeSpan = DateTime.Now.Subtract(starttime)
            MessageBox.Show(String.Format(My.Resources.Resources.frmExcelExport_ExportedRowsTime, totalRowNum, CInt(Math.Truncate(elapsedTime.TotalSeconds)), elapsedTime.Milliseconds) + ControlChars.CrLf + ControlChars.CrLf + My.Resources.Resources.frmExcelExport_File + Me.exportFileNamexlsxFormat.Text)
        Catch
            MessageBox.Show(My.Resources.Resources.frmExcelExport_ErrorMessage, My.Resources.Resources.frmExcelExport_ErrorTitle)
        End Try
    End Sub

    Private Sub UltraGridExcelExporter1_EndExport(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.EndExportEventArgs) Handles UltraGridExcelExporter1.EndExport
        ' The row count in the success message is whatever this handler last stored, and stays 0
        ' until an export has ended.
        totalRowNum = e.CurrentRowIndex
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        If e.Column.Key = "Departure_Date" Then
            ' This Excel number format is applied only to the column keyed "Departure_Date"; all
            ' other columns keep the exporter's defaults.
            e.ExcelFormatStr = "[$-409]mmmm d, yyyy;@"
        End If
    End Sub

#End Region

    Private Sub frmExcelExport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Closing is cancelled and the form only hidden, so the same instance is shown again by
        ' ShowMe and a user close never disposes it.
        e.Cancel = True
        Me.Visible = False
    End Sub
#End Region

End Class
End Namespace
