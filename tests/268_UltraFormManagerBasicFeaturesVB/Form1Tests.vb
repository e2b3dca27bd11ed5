' Tests the UltraFormManager demo form through its combo boxes: choosing an entry should put the
' matching FormStyleSettings appearance into a property grid and update a description label, or
' change the form's display style and style. xUnit creates a new instance of the class for each
' test, so the constructor shows a fresh Form1 and Dispose closes it. The Pixels helper captures a
' control's drawing as ARGB values, so a test can show that a style change alters what the caption
' area draws.
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.UltraWinToolbars
Imports UltraFormManagerBasicFeatures_VB
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Used by the constructor, every test and Dispose; one form per test keeps a selection made in
    ''' one test from affecting another.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        ' DoEvents processes the messages queued by Show before a test starts reading the form's
        ' lists.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private ReadOnly Property Settings As FormStyleSettings
        Get
            Return form.UltraFormManager1.FormStyleSettings
        End Get
    End Property

    <Fact>
    Public Sub Load_FillsTheLists_AndShowsTheFirstAppearances()
        ' Three caption-area entries and fifteen caption-button entries: five buttons times three
        ' appearance states, laid out in the list-order test.
        Assert.Equal(3, form.cmbCaptionAreaApp.Items.Count)
        Assert.Equal(15, form.cmbCaptionBtnApp.Items.Count)
        Assert.Equal([Enum].GetValues(GetType(FormDisplayStyle)).Length, form.cmbFrmDisplayStyle.Items.Count)
        ' Each grid starts on the first entry of its list: the caption area appearance and the
        ' close button's normal appearance.
        Assert.Same(Settings.CaptionAreaAppearance, form.pgCaptionAreaApp.SelectedObject)
        Assert.Same(Settings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance, form.pgCaptionBtnApp.SelectedObject)
        Assert.Equal("The appearance of the caption area.", form.lblCaptionAreaAppearance.Text)
    End Sub

    <Fact>
    Public Sub CaptionAreaList_PicksTheAppearanceToEdit()
        form.cmbCaptionAreaApp.SelectedIndex = 1
        Assert.Same(Settings.CaptionAreaActiveAppearance, form.pgCaptionAreaApp.SelectedObject)
        form.cmbCaptionAreaApp.SelectedIndex = 2
        Assert.Same(Settings.FormBorderAppearance, form.pgCaptionAreaApp.SelectedObject)
        Assert.Equal("The appearance of the form border.", form.lblCaptionAreaAppearance.Text)
    End Sub

    <Fact>
    Public Sub CaptionButtonList_PicksEachButtonsAppearances_InListOrder()
        Dim buttons = Settings.CaptionButtonsAppearances
        ' The array is in list order, the normal, hot-track and pressed appearances of the close,
        ' maximize, minimize, restore and default buttons in turn, so index i matches combo index
        ' i.
        Dim expected As Infragistics.Win.AppearanceBase() = {
            buttons.CloseButtonAppearances.Appearance, buttons.CloseButtonAppearances.HotTrackAppearance, buttons.CloseButtonAppearances.PressedAppearance,
            buttons.MaximizeButtonAppearances.Appearance, buttons.MaximizeButtonAppearances.HotTrackAppearance, buttons.MaximizeButtonAppearances.PressedAppearance,
            buttons.MinimizeButtonAppearances.Appearance, buttons.MinimizeButtonAppearances.HotTrackAppearance, buttons.MinimizeButtonAppearances.PressedAppearance,
            buttons.RestoreButtonAppearances.Appearance, buttons.RestoreButtonAppearances.HotTrackAppearance, buttons.RestoreButtonAppearances.PressedAppearance,
            buttons.DefaultButtonAppearances.Appearance, buttons.DefaultButtonAppearances.HotTrackAppearance, buttons.DefaultButtonAppearances.PressedAppearance}
        ' Walking down from 14 makes each step a real change of selection and ends on index 0, the
        ' close button's normal appearance, whose description is checked after the loop.
        For i = 14 To 0 Step -1
            form.cmbCaptionBtnApp.SelectedIndex = i
            Assert.Same(expected(i), form.pgCaptionBtnApp.SelectedObject)
        Next
        Assert.Equal("The appearance of the close button.", form.lblBtnAppearanceDescription.Text)
    End Sub

    <Fact>
    Public Sub NoListChoice_ClearsTheGrid_AndShowsTheDefaultText()
        ' Index -1 leaves the combo with no selection.
        form.cmbCaptionBtnApp.SelectedIndex = -1
        Assert.Null(form.pgCaptionBtnApp.SelectedObject)
        Assert.Equal("Pick an appearance to edit it.", form.lblBtnAppearanceDescription.Text)
    End Sub

    <Fact>
    Public Sub StyleLists_SetTheFormsDisplayStyleAndStyle()
        ' The combo's index is taken to match the value's position in Enum.GetValues, so the last
        ' index must set the last enum value.
        Dim lastDisplayStyle = [Enum].GetValues(GetType(FormDisplayStyle)).Length - 1
        form.cmbFrmDisplayStyle.SelectedIndex = lastDisplayStyle
        Assert.Equal([Enum].GetValues(GetType(FormDisplayStyle)).GetValue(lastDisplayStyle), Settings.FormDisplayStyle)
        Dim lastStyle = [Enum].GetValues(GetType(UltraFormStyle)).Length - 1
        form.cmbStyle.SelectedIndex = lastStyle
        Assert.Equal([Enum].GetValues(GetType(UltraFormStyle)).GetValue(lastStyle), Settings.Style)
    End Sub

    ' The control as it paints itself.
    Private Shared Function Pixels(control As Control) As Integer()
        Using bitmap As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
            ' Index i maps to column i Mod width and row i \ width; for a width of 100, i = 250
            ' reads pixel (50, 2). xUnit compares the arrays element by element.
            Return Enumerable.Range(0, bitmap.Width * bitmap.Height).Select(Function(i) bitmap.GetPixel(i Mod bitmap.Width, i \ bitmap.Width).ToArgb()).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StyleLists_ChangeHowTheCaptionIsDrawn()
        Dim caption = form._Form1_UltraFormManager_Dock_Area_Top
        ' A zero-sized dock area would make the Bitmap constructor throw, so its size is checked
        ' first.
        Assert.True(caption.Height > 0 AndAlso caption.Width > 0)
        Dim before = Pixels(caption)
        form.cmbStyle.SelectedIndex = 2
        Dim styled = Pixels(caption)
        Assert.NotEqual(before, styled)
        form.cmbFrmDisplayStyle.SelectedIndex = 1
        Assert.NotEqual(styled, Pixels(caption))
    End Sub

End Class
