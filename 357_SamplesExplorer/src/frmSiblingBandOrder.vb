' A demo form that lets the user reorder three sibling child bands of a grid with three numeric
' editors. Each editor's ValueChanged sets its band's VisiblePosition. The grid then raises
' PropertyChanged, and that handler copies the band's position back into the matching editor and
' rebuilds the list view from SortedBands. Reset returns every band to its default position. When
' the user closes the form, it is only hidden, so ShowMe can show it again.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmSiblingBandOrder

    Implements ISamplesBase
 
#Region "Samples Explorer Property Procedures"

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

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

#End Region

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent() 

    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe

        Me.InitializeForm()

        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If

        Me.Show()

        ' Pressing Escape now clicks btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
    End Sub

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' The preview is read from disk on every get, and Image.FromFile throws if the file is
            ' missing.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\SiblingBandOrder.PNG")
        End Get
    End Property

    ''' <summary>
    ''' This runs on Load and is also called directly by ShowMe, so each showing starts from the
    ''' default band order.
    ''' </summary>
    Private Sub InitializeForm() Handles MyBase.Load

        ' This needs at least one row, because Rows(0) throws on an empty grid.
        Me.ultraGrid1.Rows(0).ExpandAll()
        ' Putting each band at its default place shows the places in the spin boxes and the list.
        Me.btnReset_Click(Me.btnReset, EventArgs.Empty)
    End Sub

    Private Sub UpdateSortedBandsList()

        Me.ultraListView1.Items.Clear()

        For Each band As UltraGridBand In Me.ultraGrid1.DisplayLayout.SortedBands

            Me.ultraListView1.Items.Add(band.Key, band.Key)
        Next
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click

        Try
            ' BeginUpdate and EndUpdate keep the grid from repainting once per band, and the
            ' Finally block ensures EndUpdate runs even if a reset throws.
            Me.ultraGrid1.BeginUpdate()

            For Each band As UltraGridBand In Me.ultraGrid1.DisplayLayout.Bands

                band.ResetVisiblePosition()
            Next
        Finally
            Me.ultraGrid1.EndUpdate()
        End Try
    End Sub

    Private Sub frmSiblingBandOrder_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Only a close started by the user is turned into a hide; other close reasons go ahead.
        If e.CloseReason = CloseReason.UserClosing Then

            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Private Sub numericEditor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uneChild1.ValueChanged, uneChild2.ValueChanged, uneChild3.ValueChanged

        ' The cast assumes the sender is one of the three numeric editors that this handler is
        ' wired to.
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)

        Dim i As Integer = CInt(numericEditor.Value)

        ' The editor's Name picks the band key, so a renamed editor would match no case and change
        ' nothing.
        Select Case numericEditor.Name

            Case "uneChild1"
                Me.ultraGrid1.DisplayLayout.Bands("Child Band 1").VisiblePosition = i
                Exit Select
            Case "uneChild2"
                Me.ultraGrid1.DisplayLayout.Bands("Child Band 2").VisiblePosition = i
                Exit Select
            Case "uneChild3"
                Me.ultraGrid1.DisplayLayout.Bands("Child Band 3").VisiblePosition = i
                Exit Select
        End Select
    End Sub

    Private Sub ultraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout

        For Each band As UltraGridBand In e.Layout.Bands

            ' Showing band headers lets the new sibling order be seen in the grid itself.
            band.HeaderVisible = True
        Next
    End Sub

    Private Sub ultraGrid1_PropertyChanged(ByVal sender As Object, ByVal e As Infragistics.Win.PropertyChangedEventArgs) Handles ultraGrid1.PropertyChanged

        ' Only changes that involve VisiblePosition are handled, and all other property changes
        ' are ignored.
        Dim propInfo As Infragistics.Shared.PropChangeInfo = e.ChangeInfo.FindPropId(Infragistics.Win.UltraWinGrid.PropertyIds.VisiblePosition)
        If Not (propInfo Is Nothing) Then

            ' FindSource finds the band that caused the change, or it gives Nothing when the
            ' change did not come from a band.
            Dim band As UltraGridBand = TryCast(e.ChangeInfo.FindSource(GetType(UltraGridBand)), UltraGridBand)
            If Not (band Is Nothing) Then

                Select Case band.Key

                    Case "Child Band 1"
                        ' Setting the editor's Value can raise ValueChanged, which writes the same
                        ' position back to the band.
                        Me.uneChild1.Value = band.VisiblePosition
                        Exit Select
                    Case "Child Band 2"
                        Me.uneChild2.Value = band.VisiblePosition
                        Exit Select
                    Case "Child Band 3"
                        Me.uneChild3.Value = band.VisiblePosition
                        Exit Select
                End Select

                ' The list is rebuilt for a position change on any band, including bands that have
                ' no editor.
                Me.UpdateSortedBandsList()
            End If
        End If

    End Sub
End Class
End Namespace
