' A Windows Forms window that lets the user pick two colors and a gradient style and apply them to
' one named appearance of a calendar look shared by four calendar views. On load it applies a
' style library, points all four views at the same calendar info and the same look, and fills the
' two combo boxes. The two color buttons keep the chosen colors in form fields and echo their
' names into text boxes, and the apply button writes those fields and the selected gradient style
' into the appearance chosen by name. The appearance list and the name lookup must hold the same
' strings, or applying a listed name does nothing.
Partial Public Class frmGradients
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The two color fields are written by the color buttons and read only when Apply is clicked;
    ''' their starting values are what the text boxes show after load.
    ''' </summary>
    Dim m_BackColor As Color = Color.White
    Dim m_BackColor2 As Color = Color.DarkGray
    Dim m_BackGradientStyle As Infragistics.Win.GradientStyle = Infragistics.Win.GradientStyle.Default

    Sub New()
        MyBase.New()

        '
        'Required by Windows Form Designer
        '
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Windows Forms and its common dialogs, such as the color dialog, need a single-threaded
    ''' apartment; Run shows the form and pumps messages until it closes.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmGradients())
    End Sub

    Private Sub frmGradients_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim StyleLibrary As GetStyleLibrary
        StyleLibrary = New GetStyleLibrary
        Dim Isl As String
        ' The string from GetIsl is handed straight to the style manager, and it is loaded before
        ' the views are wired so they pick up the styling.
        Isl = StyleLibrary.GetIsl
        Infragistics.Win.AppStyling.StyleManager.Load(Isl)

        ' One shared calendar info gives all four views the same dates and activities.
        UltraDayView1.CalendarInfo = UltraCalendarInfo1
        UltraWeekView1.CalendarInfo = UltraCalendarInfo1
        UltraMonthViewSingle1.CalendarInfo = UltraCalendarInfo1
        UltraMonthViewMulti1.CalendarInfo = UltraCalendarInfo1

        ' Sharing one look is what lets a single Apply change every view at once, since the
        ' appearances edited later belong to this look.
        UltraDayView1.CalendarLook = UltraCalendarLook1
        UltraWeekView1.CalendarLook = UltraCalendarLook1
        UltraMonthViewSingle1.CalendarLook = UltraCalendarLook1
        UltraMonthViewMulti1.CalendarLook = UltraCalendarLook1

        ' Both fill routines select the first item, so Apply always finds a selection once the
        ' form has loaded.
        PopulateBackGradientStyleComboBox()
        PopulateAppearancesComboBox()
        txtColor1.Text = m_BackColor.Name()
        txtColor2.Text = m_BackColor2.Name()
    End Sub

    Private Sub PopulateBackGradientStyleComboBox()
        ' GetValues yields the enum values themselves, so the combo shows their names and
        ' SelectedItem can later be cast back to the enum.
        Dim gradientStyleArray As Array = System.Enum.GetValues(GetType(Infragistics.Win.GradientStyle))
        cboBackGradientStyle.Items.Clear()
        Dim i As Integer
        For i = 0 To gradientStyleArray.Length - 1
            cboBackGradientStyle.Items.Add(gradientStyleArray.GetValue(i))
        Next
        cboBackGradientStyle.SelectedIndex = 0
    End Sub

    Private Sub PopulateAppearancesComboBox()
        Dim i As Integer
        cboAppearance.Items.Clear()
        Dim propertyNames As ArrayList = GetAppearancePropertiesStringArray()
        For i = 0 To propertyNames.Count - 1
            cboAppearance.Items.Add(propertyNames.Item(i))
        Next
        cboAppearance.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The order here is the order shown in the combo box, and each entry must match a branch in
    ''' GetAppearanceFromString exactly, including case.
    ''' </summary>
    Private Function GetAppearancePropertiesStringArray() As ArrayList
        Dim propertyNames As New ArrayList
        propertyNames.Add("ActiveDayAppearance")
        propertyNames.Add("AllDayEventAppearance")
        propertyNames.Add("AlternateMonthAppearance")
        propertyNames.Add("AlternateMonthDayAppearance")
        propertyNames.Add("AlternateMonthDayHeaderAppearance")
        propertyNames.Add("AlternateMonthHeaderAppearance")
        propertyNames.Add("AppointmentAppearance")
        propertyNames.Add("DayAppearance")
        propertyNames.Add("DayHeaderAppearance")
        propertyNames.Add("DayOfWeekHeaderAppearance")
        propertyNames.Add("DayWithActivityAppearance")
        propertyNames.Add("HolidayAppearance")
        propertyNames.Add("MonthAppearance")
        propertyNames.Add("MonthDayAppearance")
        propertyNames.Add("MonthHeaderAppearance")
        propertyNames.Add("NoteAppearance")
        propertyNames.Add("SelectedAppointmentAppearance")
        propertyNames.Add("SelectedDayAppearance")
        propertyNames.Add("SelectedHolidayAppearance")
        propertyNames.Add("SelectedNoteAppearance")
        propertyNames.Add("TodayAppearance")
        propertyNames.Add("TrailingDayAppearance")
        propertyNames.Add("WeekAppearance")
        propertyNames.Add("WeekHeaderAppearance")
        Return propertyNames
    End Function

    ''' <summary>
    ''' Compares the text against each known name in turn and returns the live appearance object
    ''' from the shared look, not a copy, so edits to it show in every view.
    ''' </summary>
    Private Function GetAppearanceFromString(ByVal name As String) As Infragistics.Win.Appearance
        If name = "ActiveDayAppearance" Then
            Return UltraCalendarLook1.ActiveDayAppearance
        End If
        If name = "AllDayEventAppearance" Then
            Return UltraCalendarLook1.AllDayEventAppearance
        End If
        If name = "AlternateMonthAppearance" Then
            Return UltraCalendarLook1.AlternateMonthAppearance
        End If
        If name = "AlternateMonthDayAppearance" Then
            Return UltraCalendarLook1.AlternateMonthDayAppearance
        End If
        If name = "AlternateMonthDayHeaderAppearance" Then
            Return UltraCalendarLook1.AlternateMonthDayHeaderAppearance
        End If
        If name = "AlternateMonthHeaderAppearance" Then
            Return UltraCalendarLook1.AlternateMonthHeaderAppearance
        End If
        If name = "AppointmentAppearance" Then
            Return UltraCalendarLook1.AppointmentAppearance
        End If
        If name = "DayAppearance" Then
            Return UltraCalendarLook1.DayAppearance
        End If
        If name = "DayHeaderAppearance" Then
            Return UltraCalendarLook1.DayHeaderAppearance
        End If
        If name = "DayOfWeekHeaderAppearance" Then
            Return UltraCalendarLook1.DayOfWeekHeaderAppearance
        End If
        If name = "DayWithActivityAppearance" Then
            Return UltraCalendarLook1.DayWithActivityAppearance
        End If
        If name = "HolidayAppearance" Then
            Return UltraCalendarLook1.HolidayAppearance
        End If
        If name = "MonthAppearance" Then
            Return UltraCalendarLook1.MonthAppearance
        End If
        If name = "MonthDayAppearance" Then
            Return UltraCalendarLook1.MonthDayAppearance
        End If
        If name = "MonthHeaderAppearance" Then
            Return UltraCalendarLook1.MonthHeaderAppearance
        End If
        If name = "NoteAppearance" Then
            Return UltraCalendarLook1.NoteAppearance
        End If
        If name = "SelectedAppointmentAppearance" Then
            Return UltraCalendarLook1.SelectedAppointmentAppearance
        End If
        If name = "SelectedDayAppearance" Then
            Return UltraCalendarLook1.SelectedDayAppearance
        End If
        If name = "SelectedHolidayAppearance" Then
            Return UltraCalendarLook1.SelectedHolidayAppearance
        End If
        If name = "SelectedNoteAppearance" Then
            Return UltraCalendarLook1.SelectedNoteAppearance
        End If
        If name = "TodayAppearance" Then
            Return UltraCalendarLook1.TodayAppearance
        End If
        If name = "TrailingDayAppearance" Then
            Return UltraCalendarLook1.TrailingDayAppearance
        End If
        If name = "WeekAppearance" Then
            Return UltraCalendarLook1.WeekAppearance
        End If
        If name = "WeekHeaderAppearance" Then
            Return UltraCalendarLook1.WeekHeaderAppearance
        End If
        ' Reached for any unmatched text, such as an empty string; Apply treats this as nothing to
        ' change.
        Return Nothing
    End Function

    Private Sub cmdColor1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdColor1.Click
        ' Preloading the dialog with the current color makes it open on that color; the result is
        ' read whatever button closes the dialog, and a cancel leaves the preloaded color, so the
        ' field keeps its value.
        ColorDialog1.Color() = m_BackColor
        ColorDialog1.ShowDialog()
        m_BackColor = ColorDialog1.Color
        ' Name gives a known color's name, such as White, and a hex ARGB string for a custom pick.
        txtColor1.Text = m_BackColor.Name()
    End Sub

    Private Sub cmdColor2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdColor2.Click
        ' Same flow as the first color button, for the second gradient color.
        ColorDialog1.Color() = m_BackColor2
        ColorDialog1.ShowDialog()
        m_BackColor2 = ColorDialog1.Color
        txtColor2.Text = m_BackColor2.Name()
    End Sub

    Private Sub cmdApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdApply.Click
        ' The combo's text, not its index, picks the appearance, so it goes through the string
        ' lookup.
        Dim appearance As Infragistics.Win.Appearance = GetAppearanceFromString(cboAppearance.Text)
        If appearance Is Nothing Then
        Else
            appearance.BackColor = m_BackColor
            appearance.BackColor2 = m_BackColor2
            ' SelectedItem holds a boxed enum value, so it is converted to an integer and then
            ' back to GradientStyle before being assigned.
            appearance.BackGradientStyle = CType(CInt(cboBackGradientStyle.SelectedItem), Infragistics.Win.GradientStyle)
        End If
    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
