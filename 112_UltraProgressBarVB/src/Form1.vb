Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinProgressBar
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.AppStyling.Runtime

''' <summary>
''' Summary description for Form1.
''' </summary>
Public Class Form1

    Private verticalImage As Image
    Private horizontalImage As Image

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

#Region " Setting Style "

    ''' <summary>
    ''' Handles changing progress bar's style.
    ''' </summary>
    Private Sub comboBoxStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxStyle.SelectedIndexChanged
        Dim selectedStyle As Infragistics.Win.UltraWinProgressBar.ProgressBarStyle
        ' Items are the boxed enum values added by InitializeCombo, so the cast unboxes them
        ' directly.
        selectedStyle = CType(comboBoxStyle.SelectedItem, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        ultraProgressBarVertical.Style = selectedStyle
        ultraProgressBarHorizontal.Style = selectedStyle
    End Sub

#End Region

#Region " Start Automation "

    ''' <summary>
    ''' Runs the progress automation
    ''' </summary>
    Private Sub checkBoxAutoRun_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxAutoRun.CheckedChanged
        If checkBoxAutoRun.Checked Then
            ' A Windows Forms timer raises Tick on the UI thread, so the tick handler can update
            ' the bars directly.
            timerAutoRun.Start()
        Else
            timerAutoRun.Stop()
        End If
    End Sub

#End Region

#Region " Increase the Delay Between Steps "

    ''' <summary>
    ''' Label is a bit odd in this case because we are changing the interval of the
    ''' timer, resulting in an increased or decreased delay between steps
    ''' </summary>
    Private Sub numericUpDownSpeed_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numericUpDownSpeed.ValueChanged
        Dim value As Integer = Convert.ToInt32(numericUpDownSpeed.Value)
        ' Higher speed means a shorter interval. The control starts at 10 with increment 10, so 10
        ' gives 100 ms and 100 gives 10 ms.
        timerAutoRun.Interval = 110 - value
    End Sub

#End Region

#Region " Increase the Step Value of the Progress Bar "

    ''' <summary>
    ''' Handles the changing of the step value
    ''' </summary>
    Private Sub numericUpDownStep_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numericUpDownStep.ValueChanged
        Dim value As Integer = Convert.ToInt32(numericUpDownStep.Value)
        ' A positive step replaces any reversed (negative) step, so the next auto-run step heads
        ' toward the maximum.
        ultraProgressBarHorizontal.Step = value
        ultraProgressBarVertical.Step = value
    End Sub

#End Region

#Region " Setting the Format in the Middle of Progress Bar "

    ''' <summary>
    ''' Handles the changing of the format
    ''' </summary>
    Private Sub comboBoxFormats_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboBoxFormats.SelectedIndexChanged
        Dim format As String = comboBoxFormats.Text
        ultraProgressBarHorizontal.Text = format
        ultraProgressBarVertical.Text = format
    End Sub

    ''' <summary>
    ''' Handles turning the format label off and on for the progress bar
    ''' </summary>
    Private Sub checkBoxLabel_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxLabel.CheckedChanged
        ultraProgressBarHorizontal.TextVisible = checkBoxLabel.Checked
        ultraProgressBarVertical.TextVisible = checkBoxLabel.Checked
    End Sub

#End Region

#Region " Changing progress bar's background style "

    ''' <summary>
    ''' Initializing background images
    ''' </summary>
    Private Sub InitializeImages()
        ' Both images load only once, keyed on verticalImage. If the vertical resource is missing,
        ' this check stays true and both loads repeat on every call.
        If Me.verticalImage Is Nothing Then
            Dim resourceStream As System.IO.Stream 'For the GIFs used as background images.

            'Set the horizontal image
            resourceStream = Me.GetType().Module.Assembly.GetManifestResourceStream(Me.GetType(), "infragistics.gif")
            If Not resourceStream Is Nothing Then
                ' GDI+ needs the source stream open for the life of an image made with FromStream,
                ' so a clone is kept and the stream can then be closed.
                Me.horizontalImage = DirectCast(Image.FromStream(resourceStream).Clone(), Image)
                resourceStream.Close()
            End If

            'Set the vertical image
            resourceStream = Me.GetType().Module.Assembly.GetManifestResourceStream(Me.GetType(), "infragisticsvert.gif")
            If Not resourceStream Is Nothing Then
                Me.verticalImage = DirectCast(Image.FromStream(resourceStream).Clone(), Image)
                resourceStream.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reset the color of the progress bar.
    ''' </summary>
    Private Sub ResetFillForeColor()
        Dim fillColor As Color = Color.Empty

        ' Fill fore color precedence is OS themes (only where supported), then background image,
        ' then gradient. With none of these it stays empty.
        If Me.checkBoxThemes.Checked And Infragistics.Win.XPThemes.ThemesSupported Then
            'Set fill color to empty when checked and we are on an XP Theme Machine.
            fillColor = Color.Empty
        ElseIf (Me.checkBoxBackgroundImage.Checked) Then
            'Set fill color to violet when checked.
            fillColor = Color.Violet
        ElseIf (Me.checkBoxGradient.Checked) Then
            'Set fill color to Yellow when checked.
            fillColor = Color.Yellow
        End If

        ' With a gradient this is the fore color, and the load handler sets BackColor2 to
        ' aquamarine.
        ultraProgressBarHorizontal.FillAppearance.ForeColor = fillColor
        ultraProgressBarVertical.FillAppearance.ForeColor = fillColor
    End Sub

    ''' <summary>
    ''' Handles changing the background image of progress bars.
    ''' </summary>
    Private Sub checkBoxBackgroundImage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxBackgroundImage.CheckedChanged
        If checkBoxBackgroundImage.Checked Then
            InitializeImages()
            ultraProgressBarHorizontal.FillAppearance.ImageBackground = horizontalImage
            ultraProgressBarVertical.FillAppearance.ImageBackground = verticalImage
        Else
            ultraProgressBarHorizontal.FillAppearance.ImageBackground = Nothing
            ultraProgressBarVertical.FillAppearance.ImageBackground = Nothing
        End If
        ResetFillForeColor()
    End Sub

#End Region

#Region " Changing progress bar's value "

    ''' <summary>
    ''' Changed the value of the progress bar based on the value of the trackbar
    ''' </summary>
    Private Sub trackBarValue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles trackBarValue.ValueChanged
        ultraProgressBarHorizontal.Value = trackBarValue.Value
        ultraProgressBarVertical.Value = trackBarValue.Value
    End Sub

#End Region

#Region " Changing progress bar's foreground and background colors to a gradient "

    ''' <summary>
    ''' Handles changing the colors of progress bars to make them gradient.
    ''' </summary>
    Private Sub checkBoxGradient_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxGradient.CheckedChanged
        ' Handles the gradient style
        If Me.checkBoxGradient.Checked Then
            ' Each gradient runs across the bar's thickness, so the horizontal bar gets a vertical
            ' gradient and the vertical bar a horizontal one.
            ultraProgressBarHorizontal.FillAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            ultraProgressBarVertical.FillAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Else
            ultraProgressBarHorizontal.FillAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultraProgressBarVertical.FillAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
        ' Sets the foreground color
        ResetFillForeColor()
    End Sub

#End Region

#Region " Use OS and Application Themes "

    ''' <summary>
    ''' Positioning of the progress bar changes when the UseOsThemes property is set to true because it makes the widget
    ''' appear more like the XP progress bars.
    ''' </summary>
    Private Sub checkBoxThemes_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxThemes.CheckStateChanged
        If Me.checkBoxThemes.Checked Then
            ' An explicit True overrides any default setting on the bars.
            ultraProgressBarHorizontal.UseOsThemes = Infragistics.Win.DefaultableBoolean.True
            ultraProgressBarVertical.UseOsThemes = Infragistics.Win.DefaultableBoolean.True
        Else
            ultraProgressBarHorizontal.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
            ultraProgressBarVertical.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        End If
        ResetFillForeColor()
    End Sub

#End Region

#Region " Relationship between progress bars "

    ''' <summary>
    ''' Handles the relationship between the progress bars.
    ''' </summary>
    Private Sub timerAutoRun_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timerAutoRun.Tick
        ' Only the horizontal bar steps. The vertical bar copies its value, so the vertical bar's
        ' own Step sign is never flipped.
        Dim value As Integer = ultraProgressBarHorizontal.Value
        Dim maximum As Integer = ultraProgressBarHorizontal.Maximum
        Dim minimum As Integer = ultraProgressBarHorizontal.Minimum
        Dim stp As Integer = ultraProgressBarHorizontal.Step

        'Reverse the step direction at either end
        If (value = maximum And stp > 0) Or (value = minimum And stp < 0) Then
            ' The sign check flips the step once at each end so the bar bounces. For example, with
            ' step 5 at the maximum, the step becomes -5 and the bar moves down.
            ultraProgressBarHorizontal.Step = ultraProgressBarHorizontal.Step * -1
        End If

        'Perform step
        ultraProgressBarHorizontal.PerformStep()

        'Set the value of the vertical progress bar
        ultraProgressBarVertical.Value = ultraProgressBarHorizontal.Value
    End Sub

#End Region

#Region " Resetting the Combo Box "

    ''' <summary>
    ''' Resets the style list for a combo box control.
    ''' </summary>
    Private Sub InitializeCombo(ByVal cbo As ComboBox, ByVal defaultEnum As [Enum])
        ' defaultEnum must not be Nothing because its type drives the item list.
        If cbo Is Nothing Then
            Exit Sub
        End If

        Dim enumType As Type = defaultEnum.[GetType]()
        Dim enumName As String
        Dim enumNames As String()
        Dim enumValue As Object
        Dim [select] As Integer

        ' Clearing first keeps repeat calls from duplicating items.
        cbo.Items.Clear()

        enumNames = [Enum].GetNames(enumType)

        For Each enumName In enumNames
            enumValue = [Enum].Parse(enumType, enumName)
            [select] = cbo.Items.Add(enumValue)

            If defaultEnum.Equals(enumValue) Then
                ' Selecting the default raises SelectedIndexChanged, which applies that style to
                ' both bars.
                cbo.SelectedIndex = [select]
            End If
        Next
    End Sub

#End Region

#Region " Setting ApplicationStylingDemo    "
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim manager As GetStyleLibrary = New GetStyleLibrary()
        StyleManager.Load(manager.GetIsl())

        numericUpDownStep_ValueChanged(numericUpDownStep, EventArgs.Empty)
        numericUpDownSpeed_ValueChanged(numericUpDownSpeed, EventArgs.Empty)

        'Initialize the Combo Box with Progress Bar Styles
        InitializeCombo(comboBoxStyle, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Default)

        'Initialize the trackbar values when the form is loaded
        trackBarValue.Minimum = ultraProgressBarHorizontal.Minimum
        ' Minimum and Maximum are set before Value because TrackBar rejects a value outside its
        ' range.
        trackBarValue.Maximum = ultraProgressBarHorizontal.Maximum
        ' Setting Value raises ValueChanged, which pushes the value to both bars.
        trackBarValue.Value = ultraProgressBarHorizontal.Value

        ultraProgressBarHorizontal.FillAppearance.BackColor2 = Color.Aquamarine
        ultraProgressBarVertical.FillAppearance.BackColor2 = Color.Aquamarine
    End Sub
#End Region

End Class
