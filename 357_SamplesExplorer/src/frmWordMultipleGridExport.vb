' Loads the Products and Categories tables from an Access database into two grids, and on the
' export button writes both grids into one Word file, each under a heading, then opens that file.
' The form acts as a reusable sample: user closing only hides it, so ShowMe can display the same
' instance again. Export reads whatever the grids hold, so it relies on Load having bound them
' first.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.WordWriter
Imports Infragistics.Documents.Word

Namespace SamplesExplorer
Public Class frmWordMultipleGridExport
    Implements ISamplesBase

    'Data access object
    Private dataHelper As New DataHelper("NWind.mdb")
    Private dataSet As New DataSet()
    ''' <summary>
    ''' The same path is used for every export and is then passed to Process.Start to open the
    ''' result.
    ''' </summary>
    Private documentName As String = Application.StartupPath + "\MultipleGridInWord.docx"
    Private messageinfo As Infragistics.Win.UltraMessageBox.UltraMessageBoxInfo

#Region "ISampleBase Implementation"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The owner is optional; Escape triggers btnTitle because it is set as the CancelButton.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If

        Me.Show()

        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description As String
        Get
            Return My.Resources.frmWordMultipleGridExport_Description
        End Get
    End Property

    Public ReadOnly Property SampleName As String
        Get
            Return My.Resources.frmWordMultipleGridExport_SampleName
        End Get
    End Property

    Public ReadOnly Property SampleType As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture As Image
        Get
            Return Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\WordExport.PNG")
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Only a close by the user is cancelled and turned into a hide; other close reasons, such as
    ''' application exit, still close the form.
    ''' </summary>
    Private Sub frmWordMultipleGridExport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The tables are added in this order so that Tables(0) is Products and Tables(1) is
    ''' Categories; the hidden columns are picked by position, so they depend on the column order
    ''' the query returns.
    ''' </summary>
    Private Sub frmWordMultipleGridExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dataSet.Tables.Add(dataHelper.GetTable("Products"))
        dataSet.Tables.Add(dataHelper.GetTable("Categories"))

        ultraGrid1.DataSource = dataSet.Tables(0)
        ultraGrid1.DisplayLayout.Bands(0).Columns(2).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(3).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(7).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(8).Hidden = True
        ultraGrid1.DisplayLayout.Bands(0).Columns(9).Hidden = True

        ultraGrid2.DataSource = dataSet.Tables(1)
        ' The fourth Categories column is drawn as an image.
        ultraGrid2.DisplayLayout.Bands(0).Columns(3).Style = ColumnStyle.Image
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            'Write these grids into a Word file and then open it
            Dim wordDocument As WordDocumentWriter = WordDocumentWriter.Create(documentName)

            'Write the text for grid1
            wordDocument.StartDocument()
            ' Text runs and new lines must sit between StartParagraph and EndParagraph; each
            ' heading gets its own paragraph.
            wordDocument.StartParagraph()

            'Define font properties
            Dim font As Infragistics.Documents.Word.Font = wordDocument.CreateFont()
            ' This font is reused for the Categories heading, so both headings look the same.
            font.Reset()
            font.Bold = True
            font.Underline = CType(14, Underline)
            font.ForeColor = Color.Blue
            wordDocument.AddTextRun("Products", font)
            wordDocument.AddNewLine()
            wordDocument.EndParagraph()

            ' The grid is written at the current position, after the heading paragraph has been
            ' closed.
            ultraGridWordWriter1.Export(ultraGrid1, wordDocument)

            ' An empty paragraph keeps the two grid exports from running together.
            wordDocument.AddEmptyParagraph()

            'Write next text for grid2
            wordDocument.StartParagraph()
            wordDocument.AddTextRun("Categories", font)
            wordDocument.AddNewLine()
            wordDocument.EndParagraph()

            ultraGridWordWriter1.Export(ultraGrid2, wordDocument)

            ' The document is ended and closed before Process.Start, so the file is complete on
            ' disk when it is opened.
            wordDocument.EndDocument()
            wordDocument.Close()

            'Open the word document
            Process.Start(documentName)

        Catch ex As Exception
            ' Any failure during creating, writing or opening is shown in an error box instead of
            ' being thrown.
            messageinfo = New Infragistics.Win.UltraMessageBox.UltraMessageBoxInfo()
            messageinfo.Icon = MessageBoxIcon.Error
            messageinfo.Caption = "Error"
            messageinfo.TextFormatted = ex.Message.ToString()
            Me.ultraMessageBoxManager1.ShowMessageBox(messageinfo)
        End Try
    End Sub

End Class
End Namespace
