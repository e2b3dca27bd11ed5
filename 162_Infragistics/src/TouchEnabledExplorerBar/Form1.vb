' Builds a demo form whose explorer bar shows an icon group, a combo editor and a calculator, and
' lets the user switch the bar's style and turn touch support on or off. On load, the Metro style
' library is applied first, then the bar's groups are filled, then the style combo is populated.
' The combo's item order must match the index mapping in the ValueChanged handler, because that
' handler chooses the style by position, not by text.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar

Namespace TouchEnabledExplorerBar
Public Class Form1
    ''' <summary>
    ''' Appending "/../" after the executable's file name makes the first ".." drop the file name,
    ''' so App.exe in C:\a\b\bin\Debug resolves to C:\a\Images\, with a trailing separator so file
    ''' names can be appended directly.
    ''' </summary>
    Private ReadOnly _imagePath As String = IO.Path.GetFullPath(Application.ExecutablePath & "/../../../../Images/")
    Private Const ImageSuffix As String = ".ico"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim isl As New GetStyleLibraryMetro
        Infragistics.Win.AppStyling.StyleManager.Load(isl.GetIsl)

        Me.AddExplorerBarContent()

        Me.ultraComboEditorStyle.Items.Add(UltraExplorerBarStyle.ExplorerBar.ToString())
        Me.ultraComboEditorStyle.Items.Add(UltraExplorerBarStyle.Listbar.ToString())
        Me.ultraComboEditorStyle.Items.Add(UltraExplorerBarStyle.OutlookNavigationPane.ToString())
        Me.ultraComboEditorStyle.Items.Add(UltraExplorerBarStyle.Toolbox.ToString())
        Me.ultraComboEditorStyle.Items.Add(UltraExplorerBarStyle.VisualStudio2005Toolbox.ToString())
        ' Index 2 is OutlookNavigationPane in the order added above.
        Me.ultraComboEditorStyle.SelectedIndex = 2

    End Sub

    Private Sub btnEnableTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableTouch.Click
        ' The button text names the action the next click will perform, so it shows the opposite
        ' of the new state.
        UltraTouchProvider1.Enabled = Not UltraTouchProvider1.Enabled
        btnEnableTouch.Text = If(UltraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
    End Sub

    Public Sub AddExplorerBarContent()

        Me.UltraExplorerBar1.NavigationPaneExpansionMode = NavigationPaneExpansionMode.OnButtonClick
        Me.UltraExplorerBar1.NavigationOverflowButtonAreaVisible = True

        Dim egroup1 = Me.UltraExplorerBar1.Groups.Item(0)
        If egroup1 IsNot Nothing Then
            With egroup1
                .Settings.Style = GroupStyle.Default
                ' The large and small appearances each get their own Bitmap of the same file; a
                ' missing file makes the Bitmap constructor throw during load.
                .ItemSettings.AppearancesLarge.Appearance.Image = New Bitmap(_imagePath & "IGIcon.ico")
                .ItemSettings.AppearancesSmall.Appearance.Image = New Bitmap(_imagePath & "IGIcon.ico")
            End With
        End If

        Dim cmbEditor As New UltraComboEditor With {.Dock = DockStyle.Top}
        cmbEditor.Items.Add(My.Resources.Combo_Item_One)
        cmbEditor.Items.Add(My.Resources.Combo_Item_Two)
        cmbEditor.Items.Add(My.Resources.Combo_Item_Three)
        cmbEditor.SelectedIndex = 0

        Dim egroup2 = Me.UltraExplorerBar1.Groups.Item(1)
        If egroup2 IsNot Nothing Then
            With egroup2
                ' ControlContainer makes the group host a child control instead of a list of
                ' items.
                .Settings.Style = GroupStyle.ControlContainer
                .Container.Controls.Add(cmbEditor)
            End With
        End If

        ' Fill lets the calculator take the group's whole container, while the combo above is
        ' docked to the top.
        Dim calc1 As New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator With {.Dock = DockStyle.Fill}

        Dim egroup3 = Me.UltraExplorerBar1.Groups.Item(2)
        If egroup3 IsNot Nothing Then
            With egroup3
                .Settings.Style = GroupStyle.ControlContainer
                .Container.Controls.Add(calc1)
            End With
        End If
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        MessageBox.Show(String.Format(My.Resources.ClickEvent, e.Item))
    End Sub

    Private Sub ultraComboEditorStyle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraComboEditorStyle.ValueChanged

        ' Each case matches the order the names were added on load; an index of -1 or above 4
        ' leaves the style unchanged.
        Select Case ultraComboEditorStyle.SelectedIndex
            Case 0
                Me.UltraExplorerBar1.Style = UltraExplorerBarStyle.ExplorerBar
            Case 1
                Me.UltraExplorerBar1.Style = UltraExplorerBarStyle.Listbar
            Case 2
                Me.UltraExplorerBar1.Style = UltraExplorerBarStyle.OutlookNavigationPane
            Case 3
                Me.UltraExplorerBar1.Style = UltraExplorerBarStyle.Toolbox
            Case 4
                Me.UltraExplorerBar1.Style = UltraExplorerBarStyle.VisualStudio2005Toolbox
        End Select
    End Sub
End Class

End Namespace
