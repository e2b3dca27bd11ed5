' Sets up a sample form whose tree shows the categories of a Library and whose look can be changed
' from two option sets. On load, the form applies an optional theme, fills the option sets with
' enum members, applies default styles and then binds and expands the tree. Picking an option
' casts its checked index to NodeStyle or ViewStyle and assigns that value to the tree. The Reset
' button puts both styles back to their defaults.
Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinTree
Imports System.Windows.Forms

Public Partial Class SampleForm
    Inherits Form

    Public Sub New()
        Me.InitializeComponent()

        ' The handlers are attached after InitializeComponent, because the controls they refer to
        ' only exist once it has run.
        AddHandler Load, New System.EventHandler(AddressOf Me.Form1Load)
        AddHandler btnReset.Click, AddressOf btnReset_Click
        AddHandler osNodeStyle.ValueChanged, AddressOf osNodeStyle_ValueChanged
        AddHandler osViewStyle.ValueChanged, AddressOf osViewStyle_ValueChanged
    End Sub


    Private Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'load the stylemanagerlib for theme switching functionality
        Using iStm As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme is applied only when the resource is found; otherwise the default look
            ' remains.
            If Not iStm Is Nothing Then
                StyleManager.Load(iStm)
            End If
        End Using

        Me.InitializeForm()

        Dim library As New Library()
        ultraTree1.DataSource = library.Categories
        ultraTree1.ExpandAll()
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs)
        InitializeStyleOptions()
    End Sub

    Private Sub osNodeStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The checked index is used directly as the enum value, so index N selects the member
        ' whose underlying value is N.
        ultraTree1.Override.NodeStyle = CType(osNodeStyle.CheckedIndex, NodeStyle)
    End Sub

    Private Sub osViewStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ultraTree1.ViewStyle = CType(osViewStyle.CheckedIndex, ViewStyle)
    End Sub

    Public Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' initialize the sampleinfo controlbox
        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.SampleTitle

        Me.LoadEnums(Me.osNodeStyle, GetType(NodeStyle))
        Me.osNodeStyle.BorderStyle = UIElementBorderStyle.None
        Me.LoadEnums(Me.osViewStyle, GetType(ViewStyle))
        Me.osViewStyle.BorderStyle = UIElementBorderStyle.None

        Me.InitializeStyleOptions()
    End Sub

    Public Sub InitializeStyleOptions()

        ' The tree and its option set get the same number, for example 5, so the selection matches
        ' the style shown.
        ultraTree1.Override.NodeStyle = CType(5, NodeStyle)
        osNodeStyle.CheckedIndex = 5


        ultraTree1.ViewStyle = CType(1, ViewStyle)
        osViewStyle.CheckedIndex = 1

        gbxNodeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10)
        gbxViewStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10)
    End Sub

    Private Sub LoadEnums(ByVal item As Infragistics.Win.UltraWinEditors.UltraOptionSet, ByVal type As Type)
        ' Items are added in the order GetValues returns them, which makes each item's index equal
        ' its value when the values run 0, 1, 2, and so on.
        Dim arr As Array = [Enum].GetValues(type)
        For Each val As Object In arr
            Dim nStyle As Object = [Enum].ToObject(type, val)
            item.Items.Add(nStyle)
        Next val
    End Sub

End Class
