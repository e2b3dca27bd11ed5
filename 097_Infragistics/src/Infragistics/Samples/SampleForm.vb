' Sets up a sample form whose tree is bound to movie category data and whose view style the user
' can switch. On load, it applies a resource theme if one is found, wires the two option handlers,
' and fills the caption and sample info. It then binds the tree and expands it. The option set's
' checked position is cast straight to a ViewStyle. Turning autofit on pins that position and
' locks the option set until autofit is turned off.
Imports Infragistics.Win.UltraWinTree
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Misc
Imports System.Windows.Forms.Design
Namespace Infragistics.Samples
Public Class SampleForm

    Private Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' load the theme file into the application
        Using _ThemeStream As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The style library loads only when the resource lookup returns a stream; otherwise
            ' the default look stays.
            If _ThemeStream IsNot Nothing Then StyleManager.Load(_ThemeStream)
        End Using

        ' hook up events
        AddHandler chkAutoFitColumns.CheckStateChanged, AddressOf chkAutoFitColumns_CheckedChanged
        AddHandler osViewStyle.ValueChanged, AddressOf osViewStyle_ValueChanged

        ' initialize the form.
        InitializeForm()

        ' fill the dataset with data and assign the DataSource to the tree.
        Dim [lib] As New Library()
        Me.ultraTree1.DataSource = [lib].MovieCategory

        ' Runs after DataSource is assigned, so the bound nodes exist to be expanded.
        Me.ultraTree1.ExpandAll()
    End Sub

    Private Sub osViewStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Change the view style to the selected value in order to see its effect.
        Me.ultraTree1.ViewStyle = CType(osViewStyle.CheckedIndex, ViewStyle)
    End Sub

    Private Sub chkAutoFitColumns_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.chkAutoFitColumns.Checked Then
            osViewStyle.CheckedIndex = 2
            ' Applies the style directly rather than depending on the option set's ValueChanged
            ' event.
            Me.ultraTree1.ViewStyle = CType(osViewStyle.CheckedIndex, ViewStyle)
            Me.ultraTree1.ColumnSettings.AutoFitColumns = AutoFitColumns.ResizeAllColumns
            Me.osViewStyle.Enabled = False
        Else
            ' This branch never sets ViewStyle itself, so the tree's style follows from the option
            ' set's change handler.
            osViewStyle.CheckedIndex = 0
            Me.ultraTree1.ColumnSettings.AutoFitColumns = AutoFitColumns.Disabled
            Me.osViewStyle.Enabled = True
        End If
    End Sub

#Region "InitializeForm"
    Public Sub InitializeForm()
        ' Initialize Form Caption
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Load images formanager.
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Initialize Sample Info
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.SampleTitle

        ' The option set lists ViewStyle values in enum order, and the handlers treat each
        ' position as the matching enum value.
        Me.osViewStyle.DataSource = [Enum].GetValues(GetType(ViewStyle))
        Me.osViewStyle.BorderStyle = UIElementBorderStyle.None
        Me.osViewStyle.CheckedIndex = 0
    End Sub
#End Region

End Class
End Namespace
