' Hosts one of two schedule controls, the single-month view or the week view, and lets the user
' run that control's actions and add key-to-action mappings to it. On load the form applies a
' style library, shows the control chosen by ControlType and attaches it to the shared calendar
' info and look, then fills the combos and state lists from enum names and values. Each filled
' list keeps the matching enum value array in its Tag, so a selected index leads back to the enum
' value. ControlType is read only during Load, so it must be set before the form is shown.
Imports Infragistics.Win
Imports System.IO
Imports System.Reflection
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Public Class frmPerformAction

#Region "Declarations"

    ''' <summary>
    ''' Selects which schedule control Load shows; because UltraMonthViewSingle is the first member,
    ''' an unset ControlType gives the month view.
    ''' </summary>
    Public Enum ControlTypeEnum
        UltraMonthViewSingle
        UltraWeekView
    End Enum

    Private m_ControlType As ControlTypeEnum
    Private m_strControlName As String

    ''' <summary>
    ''' Alpha level given to the day, alternate-month day and day-of-week header backgrounds in
    ''' InitializeControl, so the background image set by the blending checkbox can show through
    ''' them.
    ''' </summary>
    Private Const ALPHA_LEVEL As Integer = 192

    ''' <summary>
    ''' reference to active instance of control in UI
    ''' </summary>
    Private WithEvents m_UltraControl As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingleBase

#End Region

#Region "Form Activation"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub

    Public Property ControlType() As ControlTypeEnum
        Get
            Return m_ControlType
        End Get
        Set(ByVal value As ControlTypeEnum)
            m_ControlType = value
        End Set
    End Property

    ''' <summary>
    ''' InitializeControl must run before the Populate calls, because each of them branches on the
    ''' runtime type of m_UltraControl.
    ''' </summary>
    Private Sub frmPerformAction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objStyle As New GetStyleLibrary
        Dim libName As String
        ' We need to specify the style library to use.
        libName = objStyle.GetIsl

        ' The style library is loaded before the schedule control is configured.
        Infragistics.Win.AppStyling.StyleManager.Load(libName)

        If Me.ControlType = ControlTypeEnum.UltraMonthViewSingle Then
            InitializeControl(UltraMonthViewSingle1)
            m_strControlName = "UltraMonthViewSingle"
        Else
            InitializeControl(UltraWeekView1)
            m_strControlName = "UltraWeekView"
        End If

        PopulateActionCombos()
        PopulateRequiredAndDisallowedStateListbox()
        PopulateKeysCombo()

        ' DropDownList stops free text, so SelectedIndex stays a valid index into the value array
        ' held in each combo's Tag.
        cboActionToMap.DropDownStyle = ComboBoxStyle.DropDownList
        cboKeys.DropDownStyle = ComboBoxStyle.DropDownList
        cboPerformAction.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

#End Region

#Region "Initialize control"

    ''' <summary>
    ''' Hides both schedule controls and then shows only the one passed in. Both share
    ''' UltraCalendarInfo1 and UltraCalendarLook1, so the alpha settings below are written to the
    ''' shared look object.
    ''' </summary>
    Private Sub InitializeControl(ByVal control As UltraWinSchedule.UltraMonthViewSingleBase)
        Me.UltraMonthViewSingle1.Visible = False
        Me.UltraWeekView1.Visible = False

        m_UltraControl = control

        Me.m_UltraControl.Visible = True
        Me.m_UltraControl.Dock = DockStyle.Fill
        Me.m_UltraControl.CalendarInfo = Me.UltraCalendarInfo1
        Me.m_UltraControl.CalendarLook = Me.UltraCalendarLook1
        Me.m_UltraControl.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
        Me.m_UltraControl.CalendarLook.DayAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m_UltraControl.CalendarLook.DayAppearance.AlphaLevel = ALPHA_LEVEL
        Me.m_UltraControl.CalendarLook.AlternateMonthDayAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m_UltraControl.CalendarLook.AlternateMonthDayAppearance.AlphaLevel = ALPHA_LEVEL
        Me.m_UltraControl.CalendarLook.DayOfWeekHeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.m_UltraControl.CalendarLook.DayOfWeekHeaderAppearance.AlphaLevel = ALPHA_LEVEL
        ' Week backgrounds are fully transparent, while days and headers use the partial
        ' ALPHA_LEVEL.
        Me.m_UltraControl.CalendarLook.WeekAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
    End Sub

    ''' <summary>
    ''' Checking enables optimized blending and loads the embedded background image again on every
    ''' check; unchecking turns blending off and removes the image.
    ''' </summary>
    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged
        If chkEnableAlphaBlending.Checked = True Then
            Me.m_UltraControl.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Optimized
            Me.m_UltraControl.Appearance.ImageBackground = GetEmbeddedImage("ny10.jpg")
        Else
            Me.m_UltraControl.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            Me.m_UltraControl.Appearance.ImageBackground = Nothing
        End If
    End Sub

#End Region

#Region "Helper functions"

    ''' <summary>
    ''' Returns the parent of the process's current working directory, so the result depends on
    ''' where the program was started, not on where the executable is.
    ''' </summary>
    Private Function GetAppPath() As String
        Dim oDir As System.IO.Directory
        Dim oPath As System.IO.DirectoryInfo

        oPath = oDir.GetParent(oDir.GetCurrentDirectory)

        Return oPath.FullName
    End Function

    ''' <summary>
    ''' Fills both action combos from the action enum of the shown control. Names become the items
    ''' and the value array goes into Tag, so item i and value i match.
    ''' </summary>
    Private Sub PopulateActionCombos()
        cboPerformAction.Items.Clear()
        cboActionToMap.Items.Clear()
        Dim oEnumValuesArray As System.Array
        Dim oEnumNamesArray As String()
        ' Compares by full runtime type name. Any other type, including a subclass of the week
        ' view, falls into the month view branch.
        If Me.m_UltraControl.GetType.ToString = "Infragistics.Win.UltraWinSchedule.UltraWeekView" Then
            oEnumNamesArray = System.Enum.GetNames(GetType(Infragistics.Win.UltraWinSchedule.WeekView.UltraWeekViewAction))
            oEnumValuesArray = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.WeekView.UltraWeekViewAction))
        Else
            oEnumNamesArray = System.Enum.GetNames(GetType(Infragistics.Win.UltraWinSchedule.MonthViewSingle.UltraMonthViewSingleAction))
            oEnumValuesArray = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.MonthViewSingle.UltraMonthViewSingleAction))
        End If

        Dim iCounter As Integer
        For iCounter = 0 To oEnumValuesArray.Length - 1
            cboPerformAction.Items.Add(oEnumNamesArray(iCounter))
            cboActionToMap.Items.Add(oEnumNamesArray(iCounter))
        Next
        cboPerformAction.Tag = oEnumValuesArray
        ' Selecting index 0 assumes the enum has at least one member.
        cboPerformAction.SelectedIndex = 0

        cboActionToMap.Tag = oEnumValuesArray
        cboActionToMap.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists every state flag whose bits are set in the control's CurrentState. Called after each
    ''' PerformAction and whenever focus leaves the control.
    ''' </summary>
    Private Sub PopulateCurrentStateListbox()

        Dim oCurrentState As Long
        Dim oControlStateValuesArray As System.Array
        Dim oControlStateNamesArray As String()

        If Me.m_UltraControl.GetType.ToString = "Infragistics.Win.UltraWinSchedule.UltraWeekView" Then
            Dim oWeekView As UltraWinSchedule.UltraWeekView = Me.m_UltraControl
            oCurrentState = oWeekView.CurrentState
            oControlStateValuesArray = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.WeekView.UltraWeekViewState))
            oControlStateNamesArray = System.Enum.GetNames(GetType(Infragistics.Win.UltraWinSchedule.WeekView.UltraWeekViewState))
        Else
            Dim oMonthViewSingle As UltraWinSchedule.UltraMonthViewSingle = Me.m_UltraControl
            oCurrentState = oMonthViewSingle.CurrentState
            oControlStateValuesArray = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.MonthViewSingle.UltraMonthViewSingleState))
            oControlStateNamesArray = System.Enum.GetNames(GetType(Infragistics.Win.UltraWinSchedule.MonthViewSingle.UltraMonthViewSingleState))
        End If

        lstCurrentState.Items.Clear()
        Dim iCounter As Integer
        For iCounter = 0 To oControlStateNamesArray.Length - 1
            ' The And is late-bound, and a nonzero result counts as True. For example, a current
            ' state of 5 lists the flags valued 1 and 4 but not 2. A flag valued 0 is never
            ' listed.
            If (oCurrentState And oControlStateValuesArray.GetValue(iCounter)) Then
                lstCurrentState.Items.Add(oControlStateNamesArray.GetValue(iCounter))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Unlike the action combos, the items here are the enum values themselves, shown by name, so
    ''' the selected items can be combined directly with Or when a mapping is built.
    ''' </summary>
    Private Sub PopulateRequiredAndDisallowedStateListbox()

        Dim oCurrentState As Long
        Dim oControlStateValuesArray As System.Array
        Dim oControlStateNamesArray As String()

        If Me.m_UltraControl.GetType.ToString = "Infragistics.Win.UltraWinSchedule.UltraWeekView" Then
            Dim oWeekView As UltraWinSchedule.UltraWeekView = Me.m_UltraControl
            oControlStateValuesArray = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.WeekView.UltraWeekViewState))
            oControlStateNamesArray = System.Enum.GetNames(GetType(Infragistics.Win.UltraWinSchedule.WeekView.UltraWeekViewState))
            oCurrentState = oWeekView.CurrentState
        Else
            Dim oMonthViewSingle As UltraWinSchedule.UltraMonthViewSingle = Me.m_UltraControl
            oControlStateValuesArray = System.Enum.GetValues(GetType(Infragistics.Win.UltraWinSchedule.MonthViewSingle.UltraMonthViewSingleState))
            oControlStateNamesArray = System.Enum.GetNames(GetType(Infragistics.Win.UltraWinSchedule.MonthViewSingle.UltraMonthViewSingleState))
            oCurrentState = oMonthViewSingle.CurrentState
        End If

        lstRequiredState.Items.Clear()
        lstDisallowedState.Items.Clear()
        Dim iCounter As Integer
        For iCounter = 0 To oControlStateValuesArray.Length - 1
            lstDisallowedState.Items.Add(oControlStateValuesArray.GetValue(iCounter))
            lstRequiredState.Items.Add(oControlStateValuesArray.GetValue(iCounter))
        Next
        lstDisallowedState.Tag = oControlStateValuesArray
        lstRequiredState.Tag = oControlStateValuesArray

    End Sub

    ''' <summary>
    ''' Fills the key combo with the names of the Keys enum and stores the value array in Tag. Both
    ''' arrays are ordered by underlying value, so the indexes line up.
    ''' </summary>
    Private Sub PopulateKeysCombo()
        cboKeys.Items.Clear()
        Dim oEnumValuesArray As System.Array = System.Enum.GetValues(GetType(Keys))
        Dim oEnumNamesArray As String() = System.Enum.GetNames(GetType(Keys))
        Dim iCounter As Integer
        For iCounter = 0 To oEnumValuesArray.Length - 1
            cboKeys.Items.Add(oEnumNamesArray(iCounter))
        Next
        cboKeys.Tag = oEnumValuesArray
        cboKeys.SelectedIndex = 0
    End Sub

#End Region

#Region "Perform key action"

    ''' <summary>
    ''' Looks up the selected action value through the Tag array and runs it with the simulated
    ''' Shift and Ctrl flags. A False result means the control's current state did not allow the
    ''' action.
    ''' </summary>
    Private Sub cmdPerform_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPerform.Click
        Dim obj As Object
        Dim bSuccess As Boolean
        Dim oEnumValuesArray As System.Array
        If Me.m_UltraControl.GetType.ToString = "Infragistics.Win.UltraWinSchedule.UltraWeekView" Then
            Dim oWeekView As UltraWinSchedule.UltraWeekView = Me.m_UltraControl
            oEnumValuesArray = cboPerformAction.Tag
            obj = oEnumValuesArray.GetValue(cboPerformAction.SelectedIndex)
            bSuccess = oWeekView.PerformAction(obj, chkSimulateShiftKey.Checked, chkSimulateControlKey.Checked)
        Else
            Dim oMonthViewSingle As UltraWinSchedule.UltraMonthViewSingle = Me.m_UltraControl
            oEnumValuesArray = cboPerformAction.Tag
            obj = oEnumValuesArray.GetValue(cboPerformAction.SelectedIndex)
            bSuccess = oMonthViewSingle.PerformAction(obj, chkSimulateShiftKey.Checked, chkSimulateControlKey.Checked)
        End If

        If bSuccess = False Then
            Dim MsgType As MessageBoxIcon = MessageBoxIcon.Exclamation
            Dim MsgText As String = "PerformAction failed. The control's current state does not permit the specified action."
            Dim MsgCaption As String = "PerformAction"

            MessageBox.Show(MsgText, MsgCaption, MessageBoxButtons.OK, MsgType)
        End If

        ' The state list is refreshed whether or not the action succeeded, because an action can
        ' change CurrentState.
        PopulateCurrentStateListbox()

    End Sub

#End Region

#Region "Add a new key action mapping"

    ''' <summary>
    ''' Refreshes the state list when focus leaves the schedule control, so changes made by clicking
    ''' or typing in it become visible.
    ''' </summary>
    Private Sub m_UltraControl_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_UltraControl.Leave
        PopulateCurrentStateListbox()
    End Sub

    ''' <summary>
    ''' Builds a KeyActionMapping from the selected key and action and from the combined disallowed
    ''' and required state masks, using the type of the shown control. The mapping is appended to
    ''' the collection without any check for an existing mapping for the same key.
    ''' </summary>
    Private Sub cmdAddKeyMapping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddKeyMapping.Click

        ' Tag is read late-bound and indexed with the combo's SelectedIndex to get the Keys value.
        Dim oKey As Keys = cboKeys.Tag(cboKeys.SelectedIndex)
        Dim oAction As Object = cboActionToMap.Tag(cboActionToMap.SelectedIndex)
        Dim oDisallowedState As Object = GetDisallowedStateForKeyMapping()
        Dim oRequiredState As Object = GetRequiredStateForKeyMapping()

        If Me.m_UltraControl.GetType.ToString = "Infragistics.Win.UltraWinSchedule.UltraWeekView" Then
            Dim oControl As UltraWinSchedule.UltraWeekView = Me.m_UltraControl
            Dim objMapping As UltraWinSchedule.WeekView.KeyActionMapping = New UltraWinSchedule.WeekView.KeyActionMapping(oKey, oAction, oDisallowedState, oRequiredState, 0, 0)
            oControl.KeyActionMappings.Add(objMapping)
        Else
            Dim oControl As UltraWinSchedule.UltraMonthViewSingle = Me.m_UltraControl
            Dim objMapping As UltraWinSchedule.MonthViewSingle.KeyActionMapping = New UltraWinSchedule.MonthViewSingle.KeyActionMapping(oKey, oAction, oDisallowedState, oRequiredState, 0, 0)
            oControl.KeyActionMappings.Add(objMapping)
        End If
    End Sub

    ''' <summary>
    ''' Combines the selected disallowed states with Or, starting from 0. No selection gives 0;
    ''' selecting the values 2 and 8 gives 10.
    ''' </summary>
    Private Function GetDisallowedStateForKeyMapping() As Integer
        Dim objState As Object, iCounter As Integer
        objState = 0

        For iCounter = 0 To Me.lstDisallowedState.SelectedItems.Count - 1
            objState = objState Or Me.lstDisallowedState.SelectedItems.Item(iCounter)
        Next

        Return objState
    End Function

    ''' <summary>
    ''' Same combination for the required states: selected values are joined with Or, and no
    ''' selection yields 0.
    ''' </summary>
    Private Function GetRequiredStateForKeyMapping() As Integer
        Dim objState As Object, iCounter As Integer
        objState = 0

        For iCounter = 0 To Me.lstRequiredState.SelectedItems.Count - 1
            objState = objState Or Me.lstRequiredState.SelectedItems.Item(iCounter)
        Next

        Return objState
    End Function

    ''' <summary>
    ''' Loads a bitmap from a manifest resource that is looked up by this form's type namespace plus
    ''' Filename. If no such resource exists, the stream is Nothing and constructing the Bitmap
    ''' fails.
    ''' </summary>
    Private Function GetEmbeddedImage(ByVal Filename As String) As Bitmap
        Dim ReturnBitmap As Bitmap
        Dim thisType As Type = Me.GetType
        Dim thisAssembly As System.Reflection.Assembly = thisType.Module.Assembly
        Dim resource As Stream = thisAssembly.GetManifestResourceStream(thisType, Filename)
        ReturnBitmap = New Bitmap(resource)
        resource.Close()
        Return ReturnBitmap
    End Function

#End Region

End Class
