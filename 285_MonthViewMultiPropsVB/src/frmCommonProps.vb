' Declares the fields of a Windows Forms form that holds labelled option controls, two tab pages,
' a context menu with its items, and several UltraWinSchedule calendar components. All fields are
' instance state shared by every part of this partial class, and the WithEvents fields let
' handlers anywhere in the class bind to their events through Handles clauses. Private fields
' start as Nothing or False until code elsewhere in the class assigns them.
Partial Public Class frmCommonProps
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Friend makes these fields visible to all code in the assembly. With WithEvents, assigning a
	''' new object to a field detaches any Handles-clause handlers from the old object and attaches
	''' them to the new one, so replacing a control keeps its handlers wired.
	''' </summary>
	Friend WithEvents lblFontSize As System.Windows.Forms.Label
	Friend WithEvents lblFontName As System.Windows.Forms.Label
	Friend WithEvents lblMonthPadding As System.Windows.Forms.Label
	Friend WithEvents lblMonthHeaderPadding As System.Windows.Forms.Label
	Friend WithEvents lblMinimumDaySize As System.Windows.Forms.Label
	Friend WithEvents cboMonthPadding As System.Windows.Forms.ComboBox
	Friend WithEvents cboMonthHeaderPadding As System.Windows.Forms.ComboBox
	Friend WithEvents cboMinimumDaySize As System.Windows.Forms.ComboBox
	Friend WithEvents lblMonthDimensions As System.Windows.Forms.Label
	Friend WithEvents cboMonthDimensions As System.Windows.Forms.ComboBox
	''' <summary>
	''' A TabPage field only refers to a page; the page shows its controls only once they are added
	''' to its Controls collection and the page is added to a TabControl.
	''' </summary>
	Friend WithEvents tabPageCalendarCombo As System.Windows.Forms.TabPage
	Friend WithEvents lblTextPadding As System.Windows.Forms.Label
	Friend WithEvents lblBorderStyleDropDown As System.Windows.Forms.Label
	Friend WithEvents cboTextPadding As System.Windows.Forms.ComboBox
	Friend WithEvents chkUseEditContext As System.Windows.Forms.CheckBox
	Friend WithEvents chkReadOnly As System.Windows.Forms.CheckBox
	Friend WithEvents chkAlignDropDownRight As System.Windows.Forms.CheckBox
	Friend WithEvents cboBorderStyleDropDown As System.Windows.Forms.ComboBox
	Friend WithEvents chkDateButtonArea As System.Windows.Forms.CheckBox
	Friend WithEvents chkAutoSelect As System.Windows.Forms.CheckBox
	Friend WithEvents chkAutoCloseUp As System.Windows.Forms.CheckBox
	Friend WithEvents tabPageCalendarCombo2 As System.Windows.Forms.TabPage
	Friend WithEvents lblNullDateLabel As System.Windows.Forms.Label
	Friend WithEvents lblFormat As System.Windows.Forms.Label
	Friend WithEvents chkAllowNull As System.Windows.Forms.CheckBox
	Friend WithEvents lblDateSelectionType As System.Windows.Forms.Label
	Friend WithEvents txtNullDateLabel As System.Windows.Forms.TextBox
	Friend WithEvents cboFormat As System.Windows.Forms.ComboBox
	Friend WithEvents cboDateSelectionType As System.Windows.Forms.ComboBox
	Friend WithEvents lblSpinValue As System.Windows.Forms.Label
	Friend WithEvents lblSpinIncrement As System.Windows.Forms.Label
	Friend WithEvents chkSpinButtons As System.Windows.Forms.CheckBox
	''' <summary>
	''' A NumericUpDown keeps its Value as a Decimal held between its Minimum and Maximum. Values
	''' typed outside that range are pulled back into it when the control validates, so readers of
	''' Value never see out-of-range numbers.
	''' </summary>
	Friend WithEvents numericUpDownSpinIncrement As System.Windows.Forms.NumericUpDown
	Friend WithEvents cboSpinIncrement As System.Windows.Forms.ComboBox
	Friend WithEvents label1 As System.Windows.Forms.Label
	Friend WithEvents lblFirstDayOfWeek As System.Windows.Forms.Label
	Friend WithEvents cboWeekRule As System.Windows.Forms.ComboBox
	Friend WithEvents lblMaxDate As System.Windows.Forms.Label
	Friend WithEvents cboSelectTypeDay As System.Windows.Forms.ComboBox
	Friend WithEvents lblMinDate As System.Windows.Forms.Label
	Friend WithEvents cboFirstDayOfWeek As System.Windows.Forms.ComboBox
	Friend WithEvents lblWeekRule As System.Windows.Forms.Label
	Friend WithEvents lblSelectTypeDay As System.Windows.Forms.Label
	Friend WithEvents lblDateButtonCaption As System.Windows.Forms.Label
	Friend WithEvents txtDateButtonCaption As System.Windows.Forms.TextBox
	Friend WithEvents lblDateButtonToolTip As System.Windows.Forms.Label
	Friend WithEvents txtDateButtonToolTip As System.Windows.Forms.TextBox
	Friend WithEvents btnAddDateButton As System.Windows.Forms.Button
	Friend WithEvents lblDateButtonAction As System.Windows.Forms.Label
	Friend WithEvents lblDateButtonType As System.Windows.Forms.Label
	Friend WithEvents lblDate As System.Windows.Forms.Label
	Friend WithEvents cboDateButtonAction As System.Windows.Forms.ComboBox
	Friend WithEvents cboDateButtonType As System.Windows.Forms.ComboBox
	''' <summary>
	''' These use the classic MenuItem and ContextMenu types, whose Popup and Click events can bind
	''' through WithEvents. A context menu appears only when it is assigned to a control's
	''' ContextMenu property or shown explicitly.
	''' </summary>
	Friend WithEvents menuItemInfoDayOfWeek As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemDOWHide As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemDOWEnable As System.Windows.Forms.MenuItem
	Friend WithEvents menuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoDOWReset As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookDayOfWeek As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoMonth As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoDay As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoReset As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookReset As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookSep As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoResetSep As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookWeek As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookDay As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookDayOfYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoWeek As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookWeekOfYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoMonthOfYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoSep As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookMonth As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemCalInfo As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoDayOfMonth As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoDayOfYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoWeekOfYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemInfoYear As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookDayOfMonth As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookResetSep As System.Windows.Forms.MenuItem
	Friend WithEvents contextMenuCalendar As System.Windows.Forms.ContextMenu
	Friend WithEvents menuItemCalLook As System.Windows.Forms.MenuItem
	Friend WithEvents menuItemLookMonthOfYear As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' In UltraWinSchedule, a calendar-info component holds date data such as selection and limits,
    ''' and a calendar-look component holds appearance. Controls read both through their
    ''' CalendarInfo and CalendarLook properties, so one pair can serve several controls at once.
    ''' </summary>
    Friend WithEvents UltraCalendarCombo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    ''' <summary>
    ''' These three fields have the same combo type as UltraCalendarCombo1. Each is separate, so its
    ''' own WithEvents handlers bind only to it.
    ''' </summary>
    Friend WithEvents ultraCalendarComboDateButtonDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ultraCalendarComboMinDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ultraCalendarComboMaxDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    ''' <summary>
    ''' Typed as the IContainer interface and Nothing until assigned, so any disposal code must test
    ''' it before calling Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These fields are Private and not WithEvents, so no Handles clause can bind to them, and each
    ''' stays Nothing until assigned. DayOfWeek is fully qualified because the bare name would clash
    ''' with the System.DayOfWeek enumeration.
    ''' </summary>
    Private contextMenuDay As Infragistics.Win.UltraWinSchedule.Day
    Private contextMenuDayOfWeek As Infragistics.Win.UltraWinSchedule.DayOfWeek
    Private contextMenuWeek As Infragistics.Win.UltraWinSchedule.Week
    Private contextMenuMonth As Infragistics.Win.UltraWinSchedule.Month
    Friend WithEvents cboButtonStyle As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Starts False for each new form instance. Being Private, only code inside this class, across
    ''' its partial parts, can read or set it.
    ''' </summary>
    Private bInitializing As Boolean
End Class
