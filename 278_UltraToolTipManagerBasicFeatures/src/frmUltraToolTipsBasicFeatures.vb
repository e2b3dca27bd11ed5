' Lets the user adjust an UltraToolTipManager while the form is running, with each editor's change
' event copying one value onto ultraToolTipManager1, its appearances, or the tooltip of a label.
' On Load, a style library is loaded into StyleManager, and then InitializeUI fills the enum
' combos and clears the color pickers. Whenever those initial values actually change an editor,
' its change handler runs and pushes the value into the manager. The plain and formatted text
' edits update lblToolTip's tooltip as they change. lblToolTip2 receives the same text only when
' it is clicked, and its tooltip is then shown at once.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolTip

Partial Public Class frmUltraToolTipsBasicFeatures
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " UI Init Code "

    ''' <summary>
    ''' Runs from the Load handler after the style library is loaded. Every color picker gets
    ''' Color.Empty as both its default and its current color, so no appearance color is chosen at
    ''' the start.
    ''' </summary>
    Private Sub InitializeUI()
        FillComboFromEnum(Me.cboGradientStyle, GradientStyle.Default)
        FillComboFromEnum(Me.cboHatchStyle, BackHatchStyle.Default)
        FillComboFromEnum(Me.cboImage, ToolTipImage.Default)
        FillComboFromEnum(Me.cboDisplayStyle, ToolTipDisplayStyle.Standard)
        FillComboFromEnum(Me.cboOffice2007ColorScheme, Office2007ColorScheme.Black)
        FillComboFromEnum(Me.cboToolTipTextStyle, ToolTipTextStyle.Default)

        Me.ucpBackColor.DefaultColor = Color.Empty
        Me.ucpBackColor.Color = Color.Empty

        Me.ucpBackColor2.DefaultColor = Color.Empty
        Me.ucpBackColor2.Color = Color.Empty

        Me.ucpTitleForeColor.DefaultColor = Color.Empty
        Me.ucpTitleForeColor.Color = Color.Empty

        Me.ucpForeColor.DefaultColor = Color.Empty
        Me.ucpForeColor.Color = Color.Empty

        Me.ucpToolTipBorderColor.DefaultColor = Color.Empty
        Me.ucpToolTipBorderColor.Color = Color.Empty
    End Sub

    ''' <summary>
    ''' Always selects enumValue after filling. For example, passing GradientStyle.Default lists
    ''' every GradientStyle value and selects Default.
    ''' </summary>
    Public Shared Sub FillComboFromEnum(ByVal combo As UltraComboEditor, ByVal enumValue As [Enum])
        FillComboFromEnum(combo, enumValue, True)
    End Sub

    ''' <summary>
    ''' The items are the boxed enum values themselves, not their names, which is why the
    ''' ValueChanged handlers can DirectCast editor.Value straight back to the enum type. The type
    ''' of enumValue alone decides which enum is listed.
    ''' </summary>
    Public Shared Sub FillComboFromEnum(ByVal combo As UltraComboEditor, ByVal enumValue As [Enum], ByVal setDefaultValue As Boolean)
        combo.Items.Clear()

        ' Enum.GetValues returns the values sorted by their underlying number, and a value with
        ' several names is listed once per name.
        Dim nameArray As Array = [Enum].GetValues(enumValue.GetType())
        Dim name As Object
        For Each name In nameArray
            combo.Items.Add(name)
        Next name

        ' When setDefaultValue is False, Value is left as it was, even if it is not among the new
        ' items.
        If setDefaultValue Then
            combo.Value = enumValue
        End If
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub frmUltraToolTipsBasicFeatures_Load(ByVal sender As Object, _
                                                   ByVal e As System.EventArgs) Handles MyBase.Load
        Dim styleLibraries As New GetStyleLibrary()
        ' Loads the style before InitializeUI, so the editors are filled after the style is
        ' applied.
        StyleManager.Load(styleLibraries.GetIsl())

        Me.InitializeUI()

    End Sub

    ''' <summary>
    ''' The tooltip info for lblToolTip2 is fetched from the manager and refilled from the editors
    ''' on each click. ShowToolTip then shows it at once rather than waiting for the hover delay.
    ''' </summary>
    Private Sub lblToolTip2_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles lblToolTip2.Click
        Dim ultraToolTip As UltraToolTipInfo = ultraToolTipManager1.GetUltraToolTip(Me.lblToolTip2)
        ultraToolTip.ToolTipText = Me.txtText.Text

        ' Set the Formatted ToolTip Text. If the Formatted Text Editor has a 
        ' null value set to null, else just set to the plain text formatted out.
        If Me.fteFormattedToolTipText.Value IsNot Nothing Then
            ' Value is stored as its string form. A null value instead clears the formatted text.
            ultraToolTip.ToolTipTextFormatted = Me.fteFormattedToolTipText.Value.ToString()
        Else
            ultraToolTip.ToolTipTextFormatted = Nothing
        End If

        ultraToolTipManager1.ShowToolTip(Me.lblToolTip2)
    End Sub

    Private Sub uneInitialDelay_ValueChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles uneInitialDelay.ValueChanged
        Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' CType converts the editor's boxed number, and a Value of Nothing becomes 0.
        ultraToolTipManager1.InitialDelay = CType(editor.Value, Integer)
    End Sub

    Private Sub uneAutoPopDelay_ValueChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles uneAutoPopDelay.ValueChanged
        Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ultraToolTipManager1.AutoPopDelay = CType(editor.Value, Integer)
    End Sub

    Private Sub txtText_ValueChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles txtText.ValueChanged
        Dim textEditor As UltraTextEditor = CType(sender, UltraTextEditor)

        ' Only lblToolTip's text follows the edit live. lblToolTip2 copies txtText only when it is
        ' clicked.
        ultraToolTipManager1.GetUltraToolTip(Me.lblToolTip).ToolTipText = textEditor.Text
    End Sub

    Private Sub txtTitle_ValueChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles txtTitle.ValueChanged
        Dim textEditor As UltraTextEditor = CType(sender, UltraTextEditor)
        ' The title is set on the manager, not on one tooltip.
        ultraToolTipManager1.ToolTipTitle = textEditor.Text
    End Sub

    Private Sub cboImage_ValueChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles cboImage.ValueChanged
        Dim editor As UltraComboEditor = CType(sender, UltraComboEditor)
        ' The DirectCast works only because FillComboFromEnum stored ToolTipImage values as the
        ' items.
        Dim selectedImage As ToolTipImage = DirectCast(editor.Value, ToolTipImage)

        ultraToolTipManager1.ToolTipImage = selectedImage

        ' The custom image box is enabled only for Default and Custom and disabled for the four
        ' listed built-in images. Any other value leaves Enabled unchanged.
        Select Case selectedImage
            Case ToolTipImage.Default, ToolTipImage.Custom
                Me.txtCustomImage.Enabled = True
            Case ToolTipImage.None, ToolTipImage.Info, ToolTipImage.Warning, ToolTipImage.Error
                Me.txtCustomImage.Enabled = False
        End Select

    End Sub

    Private Sub ucpForeColor_ColorChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ucpForeColor.ColorChanged
        Dim colorPicker As UltraColorPicker = CType(sender, UltraColorPicker)
        ' This writes to the manager-level Appearance, not to the appearance of a single label's
        ' tooltip.
        ultraToolTipManager1.Appearance.ForeColor = colorPicker.Color
    End Sub

    Private Sub ucpBackColor_ColorChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) Handles ucpBackColor.ColorChanged
        Dim colorPicker As UltraColorPicker = CType(sender, UltraColorPicker)

        ultraToolTipManager1.Appearance.BackColor = colorPicker.Color
    End Sub

    Private Sub ucpBackColor2_ColorChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles ucpBackColor2.ColorChanged
        Dim colorPicker As UltraColorPicker = CType(sender, UltraColorPicker)
        ' BackColor2 is the second color that BackGradientStyle blends toward, so it shows only
        ' with a gradient style other than none.
        ultraToolTipManager1.Appearance.BackColor2 = colorPicker.Color
    End Sub

    Private Sub cboGradientStyle_ValueChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) Handles cboGradientStyle.ValueChanged
        Dim editor As UltraComboEditor = CType(sender, UltraComboEditor)
        Dim selectedGradientStyle As GradientStyle = DirectCast(editor.Value, GradientStyle)
        ultraToolTipManager1.Appearance.BackGradientStyle = selectedGradientStyle
    End Sub

    Private Sub cboHatchStyle_ValueChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) Handles cboHatchStyle.ValueChanged
        Dim editor As UltraComboEditor = CType(sender, UltraComboEditor)
        Dim hatchStyle As BackHatchStyle = DirectCast(editor.Value, BackHatchStyle)
        ultraToolTipManager1.Appearance.BackHatchStyle = hatchStyle
    End Sub

    Private Sub ucpToolTipBorderColor_ColorChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles ucpToolTipBorderColor.ColorChanged
        Dim colorPicker As UltraColorPicker = CType(sender, UltraColorPicker)
        ultraToolTipManager1.Appearance.BorderColor = colorPicker.Color
    End Sub

    Private Sub ucpTitleForeColor_ColorChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles ucpTitleForeColor.ColorChanged
        Dim colorPicker As UltraColorPicker = CType(sender, UltraColorPicker)
        ' The title has its own appearance, separate from Appearance, so its fore color is set
        ' apart from the body text color.
        ultraToolTipManager1.ToolTipTitleAppearance.ForeColor = colorPicker.Color
    End Sub

    Private Sub txtCustomImage_EditorButtonClick(ByVal sender As System.Object, _
                                                 ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtCustomImage.EditorButtonClick
        ' The dialog result is ignored. The image is loaded in the FileOk handler, which runs only
        ' when the user confirms a file.
        openFileDialog1.ShowDialog(Me)
    End Sub

    Private Sub openFileDialog1_FileOk(ByVal sender As System.Object, _
                                       ByVal e As System.ComponentModel.CancelEventArgs) Handles openFileDialog1.FileOk
        Dim title As String = "Error"
        Dim dialog As OpenFileDialog = CType(sender, OpenFileDialog)
        Try
            ' If loading throws, the catch block runs before anything is assigned, so the current
            ' image and the path text stay as they were.
            Dim loadedImage As Image = Image.FromFile(dialog.FileName)
            ' The previous image is captured before being replaced so it can be disposed
            ' afterward. The image loaded here stays in use by the appearance and is not disposed.
            Dim oldImage As Image = TryCast(ultraToolTipManager1.Appearance.Image, Image)
            ultraToolTipManager1.Appearance.Image = loadedImage
            ' The old image is disposed only if it was an Image and is a different object, so the
            ' image now in use is never disposed.
            If oldImage IsNot Nothing AndAlso oldImage IsNot loadedImage Then
                oldImage.Dispose()
            End If
            txtCustomImage.Text = dialog.FileName
        Catch ex As Exception
            ' Builds a two-line message, "Could not load image." followed by the exception text on
            ' the next line.
            Dim message As String = String.Format("Could not load image.{0}{1}", System.Environment.NewLine, ex.Message)
            MessageBox.Show(Me, message, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cboDisplayStyle_ValueChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles cboDisplayStyle.ValueChanged
        Dim editor As UltraComboEditor = CType(sender, UltraComboEditor)
        Dim displayStyle As ToolTipDisplayStyle = DirectCast(editor.Value, ToolTipDisplayStyle)

        ultraToolTipManager1.DisplayStyle = displayStyle

        ' The color scheme combo is enabled only for Office2007, because the scheme matters only
        ' for that style. Other listed styles disable it, and unlisted values leave it as it was.
        Select Case displayStyle
            Case ToolTipDisplayStyle.Default, ToolTipDisplayStyle.Standard, ToolTipDisplayStyle.BalloonTip
                Me.cboOffice2007ColorScheme.Enabled = False
            Case ToolTipDisplayStyle.Office2007
                Me.cboOffice2007ColorScheme.Enabled = True

        End Select
    End Sub

    Private Sub cboOffice2007ColorScheme_ValueChanged(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) Handles cboOffice2007ColorScheme.ValueChanged
        Dim editor As UltraComboEditor = CType(sender, UltraComboEditor)
        Dim colorScheme As Office2007ColorScheme = DirectCast(editor.Value, Office2007ColorScheme)

        ' ColorScheme is set through the Office2007ColorTable type itself, so the change applies
        ' to everything that uses that color table, not just this manager.
        Infragistics.Win.Office2007ColorTable.ColorScheme = colorScheme

    End Sub

    Private Sub cboToolTipTextStyle_ValueChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) Handles cboToolTipTextStyle.ValueChanged
        Dim editor As UltraComboEditor = CType(sender, UltraComboEditor)
        Dim textStyle As ToolTipTextStyle = DirectCast(editor.Value, ToolTipTextStyle)

        ultraToolTipManager1.ToolTipTextStyle = textStyle
    End Sub

    ''' <summary>
    ''' Updates only lblToolTip's formatted text. lblToolTip2 reads the same editor only when
    ''' clicked.
    ''' </summary>
    Private Sub fteFormattedToolTipText_ValueChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) Handles fteFormattedToolTipText.ValueChanged
        Dim fteTextEditor As UltraFormattedTextEditor = CType(sender, UltraFormattedTextEditor)

        ' Set the Tooltip object to be the ultraToolTipManager1 Contained tool tip
        Dim tipInfo As UltraToolTipInfo = ultraToolTipManager1.GetUltraToolTip(Me.lblToolTip)

        ' Set the Formatted ToolTip Text. If the Formatted Text Editor has a null value
        ' set to null, else just set to the plain text formatted out. 
        If fteTextEditor.Value IsNot Nothing Then
            tipInfo.ToolTipTextFormatted = fteTextEditor.Value.ToString()
        Else
            tipInfo.ToolTipTextFormatted = Nothing
        End If

    End Sub

#End Region ' Event Handlers

#Region "Main Method"

    ''' <summary>
    ''' Windows Forms and common dialogs such as OpenFileDialog need a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the My.Forms default instance of this form as the main window.
        Application.Run(My.Forms.frmUltraToolTipsBasicFeatures)
    End Sub
#End Region ' Main Method

End Class
