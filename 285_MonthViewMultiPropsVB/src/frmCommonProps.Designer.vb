Partial Class frmCommonProps
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        bInitializing = True
        InitializeComponent()
        bInitializing = False
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabPageCalendarInfo As System.Windows.Forms.TabPage
    Friend WithEvents tabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents lblScrollButtonStyle As System.Windows.Forms.Label
    Friend WithEvents lblTipStyle As System.Windows.Forms.Label
    Friend WithEvents lblMonthOrientation As System.Windows.Forms.Label
    Friend WithEvents lblDayDisplayStyle As System.Windows.Forms.Label
    Friend WithEvents chkScrollButtons As System.Windows.Forms.CheckBox
    Friend WithEvents cboTipStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkTrailingDays As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeekNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverrideFont As System.Windows.Forms.CheckBox
    Friend WithEvents cboMonthOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents cboDayDisplayStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkWeekSelection As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthSelection As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageBorderStyles As System.Windows.Forms.TabPage
    Friend WithEvents chkPlaceHolders As System.Windows.Forms.CheckBox
    Friend WithEvents lblMonthPopupBorderStyle As System.Windows.Forms.Label
    Friend WithEvents cboBorderStyleMonthPopup As System.Windows.Forms.ComboBox
    Friend WithEvents lblMonthHeaderBorderStyle As System.Windows.Forms.Label
    Friend WithEvents cboBorderStyleMonthHeader As System.Windows.Forms.ComboBox
    Friend WithEvents lblBorderStyleDay As System.Windows.Forms.Label
    Friend WithEvents cboBorderStyleDay As System.Windows.Forms.ComboBox
    Friend WithEvents lblBorderStyle As System.Windows.Forms.Label
    Friend WithEvents cboBorderStyle As System.Windows.Forms.ComboBox
    Friend WithEvents tabPageMonthViewMulti As System.Windows.Forms.TabPage
    Friend WithEvents lblControlSize As System.Windows.Forms.Label
    Friend WithEvents trackBarSize As System.Windows.Forms.TrackBar
    Friend WithEvents lblResizeMode As System.Windows.Forms.Label
    Friend WithEvents cboResizeMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblCalendarAlign As System.Windows.Forms.Label
    Friend WithEvents cboCalendarAlign As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowFocus As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageCalendarCombo3 As System.Windows.Forms.TabPage
    Friend WithEvents tabPageCalendarLook As System.Windows.Forms.TabPage
    Friend WithEvents lblCalendarLookDescription As System.Windows.Forms.Label
    Friend WithEvents chkUseAlternateMonthAppearance As System.Windows.Forms.CheckBox
    Friend WithEvents tabPageCalendarLook2 As System.Windows.Forms.TabPage
    Friend WithEvents listBoxLookAppearances As System.Windows.Forms.ListBox
    Friend WithEvents lblGeneralAppearance As System.Windows.Forms.Label
    Friend WithEvents propertyGridLookAppearance As System.Windows.Forms.PropertyGrid
    Friend WithEvents tabPageHeaders As System.Windows.Forms.TabPage
    Friend WithEvents lblMonthHeaderCaptionStyle As System.Windows.Forms.Label
    Friend WithEvents lblDayOfWeekDisplayStyle As System.Windows.Forms.Label
    Friend WithEvents lblDayOfWeekCaptionStyle As System.Windows.Forms.Label
    Friend WithEvents chkMonthPopup As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthHeaders As System.Windows.Forms.CheckBox
    Friend WithEvents cboMonthHeaderCaptionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboDayOfWeekDisplayStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboDayOfWeekCaptionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents tabPageSize As System.Windows.Forms.TabPage
    Friend WithEvents cboFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents cboFontName As System.Windows.Forms.ComboBox
#End Region

End Class
