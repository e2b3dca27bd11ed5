' Runs a sample window that shows toolbar draw filters and creation filters on two hosted
' toolbar-manager controls, with a sample chosen by nested tabs. Before a tab switch, the old
' filters are cleared and the incoming tab's label and setup are prepared; after the switch, red
' or blue arrow windows point at the relevant checkbox or toolbar element. Checkbox handlers
' install or remove one filter on the matching manager. The single cueTimer field delays cues:
' each tick handler stops, disposes and clears it, and the checkbox handlers start a new one only
' when none is running. showVisualCues gates every cue, and formLoaded makes the tab handlers
' ignore events until Load has run.
#Region " Imports "

Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars

#End Region  ' Imports

#Region " FormToolBarFilterSamples "

Partial Public Class FormToolBarFilterSamples
	Inherits Form

#Region " Class Data "

#Region " Private "

       ''' <summary>
       ''' Shared by the startup cue and the delayed checkbox cues; Nothing or disabled means no cue
       ''' is pending.
       ''' </summary>
       Private cueTimer As Timer
       ''' <summary>
       ''' Mirrored in both show-cue checkboxes; when False, filters still change but no arrow
       ''' windows open.
       ''' </summary>
       Private showVisualCues As Boolean = True
       ''' <summary>
       ''' Loaded once, on the first logo-filter use, and handed to every later LogoDrawFilter.
       ''' </summary>
       Private logo As Bitmap
       ''' <summary>
       ''' Stays False until Load runs, so both tab handlers return at once for any earlier tab
       ''' event.
       ''' </summary>
       Private formLoaded As Boolean

#End Region ' Private

#End Region ' Class Data

#Region " Class Methods "

#Region " Shared "

       ''' <summary>
       ''' Windows Forms needs the UI thread in a single-threaded apartment.
       ''' </summary>
       <STAThread()> _
       Public Shared Sub Main()
           ' Blocks until the form closes.
           Application.Run(New FormToolBarFilterSamples)
       End Sub

#End Region ' Shared

#End Region ' Class Methods

#Region " Constructors / Destructors "

	Public Sub New()

		InitializeComponent()

	End Sub

#End Region ' Constructors / Destructors

#Region " Class Data Access "

#Region " Public "

#Region " Read-Only "

       ' Public Read-Only Property

       Public ReadOnly Property UserControlToolBarManagerCreation() As UCToolbarsManagerSample
           Get
               ' Exposes the designer-created creation-sample control to code outside the form.
               Return ucToolbarsManagerCreation
           End Get
       End Property

#End Region ' Read-Only

#End Region ' Public

#End Region ' Class Data Access

#Region " Event Handlers "

#Region " Form Event Handlers "

       Private Sub FormToolBarFilterSamples_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
           ' The style library is loaded into StyleManager before any sample tab is prepared.
           Dim styleCreator As New GetStyleLibrary
           StyleManager.Load(styleCreator.GetIsl())
           ' Set before the tab selection below, so a selection change there passes through the
           ' tab handlers.
           formLoaded = True
           tabControlDraw.Tabs("drawBasic").Selected = True
           ' Called directly so the draw label is set even when the Selected assignment raises no
           ' change event.
           InitSample("drawBasic")
           ' This starts the shared cueTimer. For the next 2000 ms the draw checkboxes show no
           ' cue, because their handlers only start a cue when no cue timer is running.
           InitToolSeparatorSample()
       End Sub

       ''' <summary>
       ''' One handler for all three tab controls, dispatched by the sender's name; it runs before
       ''' the switch, so e.Tab is the incoming tab.
       ''' </summary>
       Private Sub tabControl_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tabControlMain.SelectedTabChanging, _
           tabControlDraw.SelectedTabChanging, tabControlCreation.SelectedTabChanging
           If (Not formLoaded OrElse Not TypeOf sender Is UltraTabControl) Then Return
           Select Case CType(sender, UltraTabControl).Name
               Case Me.tabControlMain.Name
                   ResetToolBarsManagerDrawFilter()
                   ResetToolBarsManagerCreationFilter()
               Case Me.tabControlDraw.Name
                   ' Unchecking raises the checkbox handlers, which remove their filters; the
                   ' explicit reset also clears the filter when both boxes were already unchecked.
                   checkBoxToolSeparatorDrawFilter.Checked = False
                   checkBoxLogoDrawFilter.Checked = False
                   ResetToolBarsManagerDrawFilter()
               Case Me.tabControlCreation.Name
                   ResetToolBarsManagerCreationFilter()
           End Select
           ' For the outer keys "drawFilters" and "creationFilters", InitSample resolves to
           ' whichever inner tab is selected.
           InitSample(e.Tab.Key)
       End Sub

       ''' <summary>
       ''' Runs after the switch and shows at most one checkbox cue per change.
       ''' </summary>
       Private Sub tabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tabControlMain.SelectedTabChanged, _
        tabControlDraw.SelectedTabChanged, tabControlCreation.SelectedTabChanged

           If Not formLoaded Then
               Return
           End If

           ' The popup-menu tab shows extra parts of the shared ucToolbarsManagerCreation, so
           ' they are hidden again when that tab is left, also when cues are off.
           If e.PreviousSelectedTab.Key = "creationPopupMenu" Then
               ResetPopupMenuSample()
           End If

           If Not showVisualCues Then
               Return
           End If

           ' Example: choosing the outer "drawFilters" tab while the inner "drawLogo" tab is
           ' selected resolves to "drawLogo" and points at the logo checkbox; "creationPopupMenu"
           ' gets no cue.
           Select Case ResolveSelectedTabKey(e.Tab.Key)
               Case "drawBasic"
                   ShowSelectionCue(checkBoxToolSeparatorDrawFilter)
               Case "drawLogo"
                   ShowSelectionCue(checkBoxLogoDrawFilter)
               Case "creationBasic"
                   ShowSelectionCue(checkBoxWrapToolbarButtonsCreationFilter)
                   ShowPopupMenuCue()
           End Select
       End Sub

#End Region ' Form Event Handlers

#Region " Control Event Handlers "

       ''' <summary>
       ''' Both show-cue checkboxes feed this handler. Setting the other box to the same value
       ''' raises CheckedChanged only if its value differs, so the echo stops after one round.
       ''' </summary>
       Private Sub checkBoxShowVisualCuesDraw_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxShowVisualCuesCreation.CheckedChanged, checkBoxShowVisualCuesDraw.CheckedChanged
           If DirectCast(sender, System.Windows.Forms.CheckBox).Checked = True Then
               Me.showVisualCues = True
           Else
               Me.showVisualCues = False
           End If
           Me.checkBoxShowVisualCuesDraw.Checked = showVisualCues
           Me.checkBoxShowVisualCuesCreation.Checked = showVisualCues
       End Sub

       Private Sub checkBoxToolSeparatorDrawFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxToolSeparatorDrawFilter.CheckedChanged
           ' cueTimer is shared by every delayed cue. While one is pending, this change is
           ' still applied but not cued.
           ApplyToolSeparatorDrawFilter()
           ' Example: within 2000 ms of Load the startup timer is still enabled, so checking the
           ' box applies the filter but shows no arrows.
           If cueTimer Is Nothing OrElse Not cueTimer.Enabled Then
               ' Unchecking only removes the filter; a cue is scheduled only for a newly checked
               ' box.
               If showVisualCues And checkBoxToolSeparatorDrawFilter.Checked Then
                   cueTimer = New Timer()
                   ' The arrows appear 500 ms later, and ShowToolSeparatorCues reads whatever draw
                   ' filter is installed at that moment.
                   cueTimer.Interval = 500
                   AddHandler cueTimer.Tick, AddressOf ShowToolSeparatorCues
                   cueTimer.Start()
               End If
           End If
       End Sub

       Private Sub checkBoxLogoDrawFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxLogoDrawFilter.CheckedChanged
           ApplyLogoDrawFilter()
           If cueTimer Is Nothing OrElse Not cueTimer.Enabled Then
               If showVisualCues And checkBoxLogoDrawFilter.Checked Then
                   cueTimer = New Timer()
                   cueTimer.Interval = 500
                   AddHandler cueTimer.Tick, AddressOf ShowLogoCue
                   cueTimer.Start()
               End If
           End If
       End Sub

       Private Sub checkBoxWrapToolbarButtonsCreationFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkBoxWrapToolbarButtonsCreationFilter.CheckedChanged
           ' The wrap cue is shown at once, without the timer, on both checking and unchecking.
           ApplyWrapToolbarButtonsCreationFilter()
           If showVisualCues Then
               ShowPopupMenuCue()
           End If
       End Sub

#End Region ' Control Event Handlers

#End Region ' Event Handlers

#Region " Methods "

#Region " Private "

       Private Sub ResetToolBarsManagerDrawFilter()
           Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = Nothing
       End Sub

       Private Sub ResetToolBarsManagerCreationFilter()
           Me.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = Nothing
       End Sub

       ''' <summary>
       ''' Maps an outer tab key to the key of the inner tab selected under it, recursing once; any
       ''' other key, including an inner one, is returned unchanged. Example: "creationFilters" with
       ''' "creationBasic" selected inside returns "creationBasic".
       ''' </summary>
       Private Function ResolveSelectedTabKey(ByVal tabKey As String) As String
           Dim resolvedTabKey As String = String.Empty
           Select Case tabKey
               Case "drawFilters"
                   resolvedTabKey = ResolveSelectedTabKey(tabControlDraw.SelectedTab.Key)
               Case "creationFilters"
                   resolvedTabKey = ResolveSelectedTabKey((Me.tabControlCreation.SelectedTab.Key))
               Case Else
                   resolvedTabKey = tabKey
           End Select

           Return resolvedTabKey
       End Function

       Private Sub ShowSelectionCue(ByVal targetCheckBox As CheckBox)
           ' Right edge and vertical middle of the checkbox, converted from parent-client to
           ' screen coordinates. Example: Left 10, Width 100, Top 20, Height 17 gives (110, 28),
           ' because CInt rounds 28.5 to the even 28.
           Dim visualCueOrigin As Point = targetCheckBox.Parent.PointToScreen(New Point(targetCheckBox.Left + targetCheckBox.Width, CInt(targetCheckBox.Top + targetCheckBox.Height / 2)))
           ' Arrow points left at the checkbox and lasts 2000 ms.
           Dim visualCue As New VisualCueForm(ArrowOrientation.Left, visualCueOrigin, Color.Red, 2000)
           visualCue.Show()
       End Sub

#Region "Sample Initialization"

       ''' <summary>
       ''' Unknown keys reset both labels to placeholder text.
       ''' </summary>
       Private Sub InitLabel(ByVal tabKey As String)
           Select Case tabKey
               Case "drawBasic"
                   lblDraw.Text = My.Resources.DrawLabelText
               Case "drawLogo"
                   lblDraw.Text = My.Resources.DrawLogoText
               Case "creationBasic"
                   lblCreation.Text = My.Resources.CreationLabelText
               Case "creationPopupMenu"
                   lblCreation.Text = My.Resources.CreationPopupMenuLabelText
                   labelPopupMenuCreation.Text = My.Resources.CreationPopupMenuInstructions
               Case Else
                   lblDraw.Text = "Descriptive Text Goes Here"
                   lblCreation.Text = "Descriptive Text Goes Here"
           End Select
       End Sub

       Private Sub InitSample(ByVal tabKey As String)
           Dim resolvedTabKey As String = ResolveSelectedTabKey(tabKey)
           InitLabel(resolvedTabKey)

           ' Only the popup-menu sample needs setup beyond its label.
           Select Case resolvedTabKey
               Case "creationPopupMenu"
                   InitPopupMenuSample()
           End Select
       End Sub

#End Region ' Sample Initialization

#Region " Draw Filter Related "

       ''' <summary>
       ''' Schedules the first cue 2000 ms after Load, pointing at the separator checkbox.
       ''' </summary>
       Private Sub InitToolSeparatorSample()
           cueTimer = New Timer()
           cueTimer.Interval = 2000
           AddHandler cueTimer.Tick, AddressOf ShowInitialSelectionCue
           cueTimer.Start()
       End Sub

       Private Sub ShowInitialSelectionCue(ByVal sender As Object, ByVal e As EventArgs)
           ' Every tick handler stops, disposes and clears the timer before showing its cue, which
           ' is what lets the checkbox handlers start a new one.
           cueTimer.Stop()
           cueTimer.Dispose()
           cueTimer = Nothing
           ShowSelectionCue(checkBoxToolSeparatorDrawFilter)
       End Sub

       Private Sub ShowToolSeparatorCues(ByVal sender As Object, ByVal e As EventArgs)
           cueTimer.Stop()
           cueTimer.Dispose()
           cueTimer = Nothing

           Dim filter As ToolSeparatorDrawFilter = TryCast(Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter, ToolSeparatorDrawFilter)
           ' The filter may have been removed or replaced during the 500 ms delay, in which case
           ' no arrows are shown.
           If filter Is Nothing Then
               Return
           End If

           Dim rect As Rectangle
           For Each rect In filter.ToolSeparatorRectangles
               Dim isHorizontal As Boolean
               ' A rectangle at least as tall as it is wide takes the up/down branches below; a
               ' wider one takes the left/right branches.
               If rect.Height >= rect.Width Then
                   isHorizontal = True
               Else
                   isHorizontal = False
               End If

               ' The form's Left and Top are screen positions, and each rectangle is compared with
               ' this centre as a screen position.
               Dim formCenter As Point = New Point(CInt(Me.Left + Me.Width / 2), CInt(Me.Top + Me.Height / 2))
               Dim IsAbove As Boolean = (rect.Y <= formCenter.Y)
               Dim IsLeft As Boolean = (rect.X <= formCenter.X)

               Dim visualCueOrigin As Point
               Dim cueOrientation As ArrowOrientation

               ' Example: rect (100, 50, 4, 20) with centre Y 300 gives Height >= Width and Y <=
               ' 300, so the origin is (102, 70) and the arrow points Up.
               If isHorizontal And IsAbove Then
                   visualCueOrigin = New Point(CInt(rect.Left + rect.Width / 2), rect.bottom)
                   cueOrientation = ArrowOrientation.Up
               ElseIf isHorizontal And Not IsAbove Then
                   visualCueOrigin = New Point(CInt(rect.Left + rect.Width / 2), rect.Top)
                   cueOrientation = ArrowOrientation.Down
               ElseIf IsLeft Then
                   visualCueOrigin = New Point(rect.Right, CInt(rect.Top + rect.Height / 2))
                   cueOrientation = ArrowOrientation.Left
               Else
                   visualCueOrigin = New Point(rect.Left, CInt(rect.Top + rect.Height / 2))
                   cueOrientation = ArrowOrientation.Right
               End If

               ' Opens one cue window per separator rectangle, each lasting 2500 ms.
               Dim visualCue As New VisualCueForm(cueOrientation, visualCueOrigin, Color.Red, 2500)
               visualCue.Show()
           Next
       End Sub

       Private Sub ApplyToolSeparatorDrawFilter()
           If checkBoxToolSeparatorDrawFilter.Checked Then
               ' The manager holds one DrawFilter, so this replaces a logo filter as well.
               Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = New ToolSeparatorDrawFilter(Color.Red)
               Return
           End If
           Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = Nothing
       End Sub

#End Region ' Draw Filter Related

#Region " DrawLogoFilter "

       Private Sub ShowLogoCue(ByVal sender As Object, ByVal e As EventArgs)
           cueTimer.Stop()
           cueTimer.Dispose()
           cueTimer = Nothing

           ' Checked again because the filter may have changed during the 500 ms delay.
           If TypeOf Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter Is LogoDrawFilter Then
               Dim rect As Rectangle = CType(Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter, LogoDrawFilter).LogoScreenRectangle
               ' Four pixels left of the logo, vertically centred, with the arrow pointing right
               ' at it.
               Dim visualCueOrigin As Point = New Point(rect.Left - 4, CInt(rect.Top + rect.Height / 2))
               Dim visualCue As New VisualCueForm(ArrowOrientation.Right, visualCueOrigin, Color.Blue, 2500)
               visualCue.Show()
           End If
       End Sub

       Private Sub ApplyLogoDrawFilter()
           If checkBoxLogoDrawFilter.Checked Then
               If logo Is Nothing Then
                   ' This Bitmap constructor reads an embedded resource named relative to the
                   ' type's namespace in its assembly.
                   logo = New Bitmap(GetType(FormToolBarFilterSamples), "Logo.bmp")
               End If
               Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = New LogoDrawFilter(logo)
               Return
           End If
           Me.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = Nothing
       End Sub

#End Region ' DrawLogoFilter

#Region " WrapToolbarsButtonsCreationFilter "

       Private Sub ShowPopupMenuCue()
           ' The cue appears only when the "wrapTextMenu" tool on "MainMenuBar" is a
           ' PopupMenuTool.
           If TypeOf Me.ucToolbarsManagerCreation.ToolBarsManager.Toolbars("MainMenuBar").Tools("wrapTextMenu") Is PopupMenuTool Then
               Dim toolElement As UIElement = CType(Me.ucToolbarsManagerCreation.ToolBarsManager.Toolbars("MainMenuBar").Tools("wrapTextMenu"), PopupMenuTool).UIElement
               Dim clientScreenRect As Rectangle = toolElement.Rect
               ' The element's Rect is in its control's client coordinates, so only its location
               ' is converted to screen coordinates.
               Dim screenPoint As Point = toolElement.Control.PointToScreen(clientScreenRect.Location)
               Dim screenRect As Rectangle = New Rectangle(screenPoint, clientScreenRect.Size)
               Dim popupMenuPoint As Point = New Point(CInt(screenRect.Left + screenRect.Width / 2), screenRect.Bottom)
               Dim formCenter As Point = New Point(CInt(Me.Left + Me.Width / 2), CInt(Me.Top + Me.Height / 2))
               Dim cueOrientation As ArrowOrientation

               ' The up/down choice uses the tool's top edge, while the arrow itself starts at its
               ' bottom middle.
               If screenPoint.Y <= formCenter.Y Then
                   cueOrientation = ArrowOrientation.Up
               Else
                   cueOrientation = ArrowOrientation.Down
               End If
               Dim visualCue As New VisualCueForm(cueOrientation, popupMenuPoint, Color.Blue, 2500)
               visualCue.Show()
           End If
       End Sub

       Private Sub ApplyWrapToolbarButtonsCreationFilter()
           If checkBoxWrapToolbarButtonsCreationFilter.Checked Then
               Me.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = New WrapToolbarButtonsCreationFilter()
               Return
           End If
           Me.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = Nothing
       End Sub

#End Region ' WrapToolbarsButtonsCreationFilter

#Region " PopupMenuCreationFilter "

       ''' <summary>
       ''' Shows the list box, clear button and popup panel, then installs a new filter that reports
       ''' each popup menu it displays.
       ''' </summary>
       Private Sub InitPopupMenuSample()
           Me.ucToolbarsManagerCreation.ListBoxVisible = True
           Me.ucToolbarsManagerCreation.ButtonClearListBoxVisible = True
           Me.ucToolbarsManagerCreation.PopupMenuPanelVisible = True

           ' Prepare creation filter to get ClientAreaRect of displayed popup menu(s)
           Dim filter As PopupMenuCreationFilter = New PopupMenuCreationFilter(Me)
           Me.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = filter
           ' Each visit creates a new filter; the previous one is replaced on the manager.
           AddHandler filter.PopupMenuDisplay, AddressOf PopupMenuDisplayEventHandler
       End Sub

       Private Sub PopupMenuDisplayEventHandler(ByVal sender As Object, ByVal e As PopupMenuEventArgs)
           ' Inserting at index 0 keeps the newest rectangle at the top of the list.
           Me.ucToolbarsManagerCreation.ListBoxDisplay.Items.Insert(0, e.ClientAreaRect.ToString())
       End Sub

       ''' <summary>
       ''' Hides only the three extra parts; the creation filter is cleared by the tab-changing
       ''' handler.
       ''' </summary>
       Private Sub ResetPopupMenuSample()
           Me.ucToolbarsManagerCreation.ListBoxVisible = False
           Me.ucToolbarsManagerCreation.ButtonClearListBoxVisible = False
           Me.ucToolbarsManagerCreation.PopupMenuPanelVisible = False
       End Sub

#End Region ' PopupMenuCreationFilter

#End Region ' Private

#End Region ' Methods

   End Class

#End Region ' FormToolBarFilterSamples
