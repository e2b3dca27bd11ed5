' A sample form that loads the Products table into a grid and exports the grid to a Word document,
' then opens the file. An option set picks one of three exports. Option 0 hides four columns and
' exports the grid straight to the file. Option 1 writes a bold heading and a line of text with a
' document writer, then sends the grid export into that same writer. Option 2 exports straight to
' the file while the ExportStarted handler restyles the layout. Toggling the group-by check box
' also re-exports to the same file, without opening it.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Documents.Word
Imports System.Drawing

Namespace SamplesExplorer
Public Class frmWordExport
    Implements ISamplesBase

    Private messageinfo As Infragistics.Win.UltraMessageBox.UltraMessageBoxInfo
    Private dbHelper As New DataHelper("NWind.mdb")
    Private productsDataSet As New DataSet
    ''' <summary>
    ''' Every export and the final Process.Start use this one path beside the executable, so each
    ''' export replaces the previous file.
    ''' </summary>
    Dim documentName As String = Application.StartupPath() & "\GridDataInWord.docx"
#Region "Show/Hide"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The owner is set only when one is passed. Making btnTitle the CancelButton lets Escape
    ''' trigger that button.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        Me.Show()
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmWordExport_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return My.Resources.frmWordExport_SampleName
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As Image
        Get
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\WordExport.PNG")
        End Get
    End Property

#End Region

    ''' <summary>
    ''' A close by the user is cancelled and the form is only hidden, so this instance stays alive
    ''' for ShowMe to show again. Other close reasons go through.
    ''' </summary>
    Private Sub frmWordExport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Columns are addressed by position in band 0, so the Products table needs at least ten
    ''' columns. Nothing unhides them, so they stay hidden for every later export and for the
    ''' on-screen grid.
    ''' </summary>
    Private Sub HideSomeGridColumns()
        'The following code is used to hide some grid columns
        ultraGrid1.DisplayLayout.Bands(0).Columns(6).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(7).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(8).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(9).Hidden = True
    End Sub

    Private Sub frmWordExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        productsDataSet.Tables.Add(dbHelper.GetTable("Products"))
        Me.ultraGrid1.DataSource = productsDataSet
        ' Selecting the first option at load makes option 0 the default for the first export.
        Me.ultraOptionSet1.CheckedIndex = 0
    End Sub

    ''' <summary>
    ''' The handler runs for every export, including those started from the check box, but only
    ''' changes the layout when option 2 is selected. It then colours headers yellow and hides
    ''' columns 0, 2, 8 and 9.
    ''' </summary>
    Private Sub ultraGridWordWriter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.WordWriter.ExportStartedEventArgs) Handles ultraGridWordWriter1.ExportStarted
        'The following code is used to modify grid layout
        If Me.ultraOptionSet1.CheckedIndex = 2 Then
            e.Layout.Override.HeaderAppearance.BackColor = Color.Yellow
            'Hide some grid columns
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(8).Hidden = True
            e.Layout.Bands(0).Columns(9).Hidden = True
        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            If Me.ultraOptionSet1.CheckedIndex = 0 Then
                HideSomeGridColumns()
                'Export using GridToWordSelected
                Me.ultraGridWordWriter1.Export(Me.ultraGrid1, documentName)
            ElseIf Me.ultraOptionSet1.CheckedIndex = 1 Then
                ' The document and a paragraph must be started before text runs are added. The
                ' paragraph is ended before the grid is written.
                Dim writer As WordDocumentWriter = WordDocumentWriter.Create(documentName)
                Dim wordFont As Infragistics.Documents.Word.Font = writer.CreateFont()
                writer.StartDocument()
                writer.StartParagraph()

                wordFont.Bold = True
                writer.AddTextRun(My.Resources.frmWordExport_ExportedDescription, wordFont)
                writer.AddNewLine()
                ' Reset clears the bold setting, so the second run is plain text.
                wordFont.Reset()
                writer.AddTextRun(My.Resources.frmWordExport_WinGridWordWriter)
                writer.EndParagraph()

                writer.AddEmptyParagraph()

                'Hide the some grid columns
                HideSomeGridColumns()
                ' Exporting into the open writer places the grid table after the empty paragraph
                ' rather than creating a separate file. The document is ended and closed only
                ' after this call.
                Me.ultraGridWordWriter1.Export(Me.ultraGrid1, writer)

                writer.EndDocument()
                writer.Close()
            ElseIf Me.ultraOptionSet1.CheckedIndex = 2 Then
                Me.ultraGridWordWriter1.Export(Me.ultraGrid1, documentName)
            End If
        Catch ex As System.Exception
            messageinfo = New Infragistics.Win.UltraMessageBox.UltraMessageBoxInfo()
            messageinfo.Icon = System.Windows.Forms.MessageBoxIcon.Error
            messageinfo.Caption = "Error"
            messageinfo.TextFormatted = ex.Message.ToString()
            Me.UltraMessageBoxManager1.ShowMessageBox(messageinfo)
            ' Returning here keeps a failed or partial file from being opened.
            Return
        End Try
        ' Opens the document with the application the shell associates with .docx.
        System.Diagnostics.Process.Start(documentName)
    End Sub

    Private Sub chkEnableOutlookGroupBy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableOutlookGroupBy.CheckedChanged
        Try
            If Me.chkEnableOutlookGroupBy.Checked Then

                ' Grouping by CategoryID in OutlookGroupBy view, then expanding all rows
                ' recursively, makes the grouped rows appear in the export rather than only the
                ' collapsed group headers.
                Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
                Me.ultraGrid1.DisplayLayout.Bands(0).SortedColumns.Add("CategoryID", True, True)
                Me.ultraGrid1.Rows.ExpandAll(True)

                'Hide some grid columns
                HideSomeGridColumns()
                Me.ultraGridWordWriter1.Export(Me.ultraGrid1, documentName)

            Else

                ' Unchecking restores the vertical view only. CategoryID stays in SortedColumns,
                ' and any hidden columns stay hidden.
                Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
                Me.ultraGridWordWriter1.Export(Me.ultraGrid1, documentName)
            End If
        Catch ex As System.Exception
            messageinfo = New Infragistics.Win.UltraMessageBox.UltraMessageBoxInfo()
            messageinfo.Icon = System.Windows.Forms.MessageBoxIcon.Error
            messageinfo.Caption = "Error"
            messageinfo.TextFormatted = ex.Message.ToString()
            Me.UltraMessageBoxManager1.ShowMessageBox(messageinfo)
        End Try
    End Sub

End Class
End Namespace
