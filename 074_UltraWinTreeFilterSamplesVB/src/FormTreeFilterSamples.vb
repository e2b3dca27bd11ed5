' A Windows Forms host for tabbed UltraTree samples, where check boxes attach or remove draw and
' creation filters on each sample's tree. On load it applies a style library, fills the basic draw
' tree from an in-memory table, and starts a timer that later points an arrow at the first filter
' check box. When any of the three tab controls changes selection, the previous sample's filters
' are cleared and its filter check boxes unchecked. Then the new sample's label is set, some trees
' are expanded and, if enabled, arrow cues are shown. The outer tab keys "drawFilters" and
' "creationFilters" are resolved to the inner tab currently selected under them.
Imports System.Linq
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports System.ComponentModel
Imports System.Collections


''' <summary>
''' This sample demonstrates the use of UIElementDrawFilter and UIElementCreationFilter 
''' to change the appearance of UltraTree control elements.
''' </summary>
Public Class FormTreeFilterSamples
       Inherits System.Windows.Forms.Form

       ''' <summary>
       ''' Backing field for ShowVisualCues; it starts True, so cues appear until the user clears
       ''' either cue check box.
       ''' </summary>
       Private showVisCues As Boolean = True


       ''' <summary>
       ''' Stays False until the Load handler runs, so tab changes raised before then are ignored by
       ''' the shared tab handler.
       ''' </summary>
       Private formLoaded As Boolean
       ''' <summary>
       ''' Created in InitInitialSample and disposed by its own first Tick handler.
       ''' </summary>
       Private cueTimer As System.Windows.Forms.Timer


       <System.STAThread()> _
	Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New FormTreeFilterSamples())
	End Sub

	Public Sub New()
		InitializeComponent()
	End Sub 'New

	#Region "Implementation"

       ''' <summary>
       ''' One handler serves the outer and both inner tab controls; switching the outer tab passes
       ''' an outer key, which ResolveTabKey maps to that page's selected inner tab.
       ''' </summary>
       Private Sub tabControl_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles _
        tabControlDraw.SelectedTabChanged, _
        tabControlCreation.SelectedTabChanged, _
        tabControlMain.SelectedTabChanged

           If formLoaded = False Then
               Exit Sub
           End If
           ' Reset memory/re-init for next sample.
           ' Use e.PreviousSelectedTab.Key to identify previous selection.
           ResetSample(e.PreviousSelectedTab.Key)
           ' Initialize NEWLY selected sample.
           InitSample(e.Tab.Key)
       End Sub

       Private Sub checkBoxShowVisualCues_CheckedChanged(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles _
         checkBoxShowVisualCuesDraw.CheckedChanged, _
         checkBoxShowVisualCuesCreation.CheckedChanged

           ' Handle checkbox change.
           ' Flag indicates if visual cues should be shown.
           ' Common handler for 'Draw' and 'Creation' checkboxes.
           Dim senderBox As CheckBox
           senderBox = DirectCast(sender, CheckBox)
           ' IIf returns Object, hence the CBool; the result always equals senderBox.Checked.
           ShowVisualCues = CBool(IIf(senderBox.Checked, True, False))
           ' Keeps both boxes in step: checking the Draw box sets the Creation box, which raises
           ' this handler once more with equal values, and no further change event follows.
           checkBoxShowVisualCuesDraw.Checked = ShowVisualCues
           checkBoxShowVisualCuesCreation.Checked = checkBoxShowVisualCuesDraw.Checked
       End Sub

       ''' <summary>
       ''' Recursive mapping, e.g. "drawFilters" looks up tabControlDraw's selected key, say
       ''' "drawBasic", which recurses once and returns through Case Else unchanged.
       ''' </summary>
       Private Function ResolveTabKey(ByVal tabKey As String) As String
           Dim resolvedTabKey As String = String.Empty
           Select Case tabKey
               Case "drawFilters"
                   resolvedTabKey = ResolveTabKey(tabControlDraw.SelectedTab.Key)
                   Exit Select
               Case "creationFilters"
                   resolvedTabKey = ResolveTabKey(tabControlCreation.SelectedTab.Key)
                   Exit Select
               Case Else
                   resolvedTabKey = tabKey
                   Exit Select
           End Select
           Return resolvedTabKey
       End Function

       ''' <summary>
       ''' Searches the draw tabs first, then the creation tabs, and returns Nothing when the key is
       ''' in neither; callers use the result's TabPage directly, so the key must name an inner tab.
       ''' </summary>
       Private Function ResolveTab(ByVal resolvedTabKey As String) As UltraTab
           Dim resultTab As UltraTab
           For Each tab As UltraTab In tabControlDraw.Tabs
               If tab.Key = resolvedTabKey Then
                   resultTab = tabControlDraw.Tabs(tab.Key)
                   Return resultTab
               End If
           Next tab

           For Each tab As UltraTab In tabControlCreation.Tabs
               If tab.Key = resolvedTabKey Then
                   resultTab = tabControlCreation.Tabs(tab.Key)
                   Return resultTab
               End If
           Next tab

           resultTab = Nothing
           Return resultTab
       End Function

       Private Sub ResetSample(ByVal previousTabKey As String)
           ' Remove the filters from the tree and uncheck the filter check boxes of the previous sample.

           Dim resolvedTabKey As String = ResolveTabKey(previousTabKey)
           Dim previousTab As UltraTab = ResolveTab(resolvedTabKey)

           ' A variable declared with Dim and no initializer inside a VB loop keeps its value
           ' between iterations, so once a tree is found its filters are cleared again on later
           ' iterations.
           For Each ctrl As Control In previousTab.TabPage.Controls
               Dim tree As UltraTree
               If TypeOf ctrl Is UltraTree Then
                   tree = CType(ctrl, UltraTree)
               End If
               If tree IsNot Nothing Then
                   tree.DrawFilter = Nothing
                   tree.CreationFilter = Nothing
               End If

               Dim filterCheckBox As CheckBox
               If TypeOf ctrl Is CheckBox Then
                   filterCheckBox = CType(ctrl, CheckBox)
               End If
               ' The "assignFilter" tag marks filter check boxes; unchecking one raises its
               ' CheckedChanged handler, whose Apply method also sets that tree's filter to
               ' Nothing.
               If filterCheckBox IsNot Nothing AndAlso filterCheckBox.Tag IsNot Nothing AndAlso _
               filterCheckBox.Tag.ToString() = "assignFilter" Then
                   filterCheckBox.Checked = False
               End If
           Next ctrl
       End Sub

       Private Sub InitSample(ByVal selectedTabKey As String)
           Dim resolvedTabKey As String = ResolveTabKey(selectedTabKey)

           ' Update labels that describe samples.
           InitLabel(resolvedTabKey)

           ' Only these three samples expand their trees; other keys, including "drawBasic", fall
           ' through with no action.
           Select Case resolvedTabKey
               Case "drawRemoveFocusRect"
                   treeRemoveFocusRect.ExpandAll()
                   Exit Select
               Case "creationBasic"
                   treeCreationBasic.ExpandAll()
                   Exit Select
               Case "creationSmallIndent"
                   treeCreationSmallIndent.ExpandAll()
                   Exit Select
           End Select

           ' Every control on the new page tagged "assignFilter" gets its own arrow cue.
           If ShowVisualCues Then
               Dim selectedTab As UltraTab = ResolveTab(resolvedTabKey)
			Dim ctrlEnum As IEnumerator = selectedTab.TabPage.Controls.GetEnumerator()
               While ctrlEnum.MoveNext()
                   Dim ctrl As Control = CType(ctrlEnum.Current, Control)
                   If ctrl IsNot Nothing AndAlso ctrl.Tag IsNot Nothing AndAlso _
                   ctrl.Tag.ToString() = "assignFilter" Then
                       ShowSelectionCue(ctrl)
                   End If
               End While
           End If
       End Sub


       ''' <summary>
       ''' Draw keys update only lblDraw and creation keys only lblCreation; any other key resets
       ''' both labels to the placeholder text.
       ''' </summary>
       Private Sub InitLabel(ByVal tabKey As String)
           Select Case tabKey
               Case "drawBasic"
                   lblDraw.Text = My.Resources.DrawBasicLabel
                   Exit Select
               Case "drawRemoveFocusRect"
                   lblDraw.Text = My.Resources.DrawRemoveFocusRectLabel
                   Exit Select
               Case "creationBasic"
                   lblCreation.Text = My.Resources.CreationBasicLabel
                   Exit Select
               Case "creationSmallIndent"
                   lblCreation.Text = My.Resources.CreationSmallIndentLabel
                   Exit Select
               Case Else
                   lblDraw.Text = "Descriptive Text Goes Here"
                   lblCreation.Text = "Descriptive Text Goes Here"
                   Exit Select
           End Select
       End Sub

       Private Sub ShowSelectionCue(ByVal targetControl As Control)
           Dim cuePoint As Point
           ' The arrow tip sits at the right edge, half-way down: Left 10, Width 100, Top 20 and
           ' Height 15 give (110, 27.5), which CInt rounds to 28 by banker's rounding, before
           ' conversion from parent to screen coordinates.
           cuePoint = targetControl.Parent.PointToScreen(New Point(targetControl.Left + targetControl.Width, _
             CInt(targetControl.Top + (targetControl.Height / 2))))
           ' A new cue form is created and shown on every call.
           Dim cueForm As New VisualCueForm(ArrowOrientation.Left, cuePoint, Color.Red, 2000)
           cueForm.Show()
       End Sub


       Private Sub InitInitialSample()
           InitLabel("drawBasic")
           InitCustomColorNodeTextDrawFilterSample()

           ' Delays the first cue by 2000 ms, so it appears after Load has finished rather than
           ' during it.
           cueTimer = New System.Windows.Forms.Timer()
           cueTimer.Interval = 2000
           AddHandler cueTimer.Tick, AddressOf ShowInitialSelectionCue
           cueTimer.Start()
       End Sub

       Private Sub ShowInitialSelectionCue(ByVal sender As Object, ByVal e As System.EventArgs)
           ' Stopping and disposing first makes this handler run only once.
           cueTimer.Stop()
           cueTimer.Dispose()
           ShowSelectionCue(Me.checkBoxCustomColorNodeTextDrawFilter)
       End Sub

       ''' <summary>
       ''' The setter only stores the flag; the cue check box handler keeps the two check boxes in
       ''' step.
       ''' </summary>
       Public Property ShowVisualCues() As Boolean
           Get
               Return showVisCues
           End Get
           Set(ByVal value As Boolean)
               showVisCues = value
           End Set
       End Property

	#End Region


       Private Sub FormTreeFilterSamples_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
           Dim styleLibrary As New GetStyleLibrary()
           ' StyleManager.Load applies the style library application-wide, before any sample is
           ' initialised.
           Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())

           ' Set before InitInitialSample so that later tab changes reach ResetSample and
           ' InitSample.
           formLoaded = True

           InitInitialSample()
       End Sub


       Private Sub checkBoxCustomColorNodeTextDrawFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxCustomColorNodeTextDrawFilter.CheckedChanged
           ApplyCustomColorNodeTextDrawFilter()
       End Sub

       Private Sub ApplyCustomColorNodeTextDrawFilter()
           ' A new filter instance is created each time the box is checked; the space separator
           ' matches the text built in InitCustomColorNodeTextDrawFilterSample.
           If Me.checkBoxCustomColorNodeTextDrawFilter.Checked Then
               ' Create the draw filter.
               treeDrawBasic.DrawFilter = New CustomColorNodeTextDrawFilter(New Char() {CChar(" ")}, _
                       New Color() {Color.Blue, Color.Red, Color.Red})
           Else
               ' Remove the draw filter.
               treeDrawBasic.DrawFilter = Nothing
           End If
       End Sub

       Private Sub InitCustomColorNodeTextDrawFilterSample()
           ' Runs only once, from InitInitialSample, so the basic draw tree receives these four
           ' nodes a single time.
           Dim table As New DataTable("TestTable")
           table.Columns.Add("ID", GetType(Guid))
           table.Columns.Add("Category", GetType(System.String))
           table.Columns.Add("Name", GetType(System.String))

           table.Rows.Add(Guid.NewGuid(), "COOL", "B.B. king")
           table.Rows.Add(Guid.NewGuid(), "COOL", "Roy Orbison")
           table.Rows.Add(Guid.NewGuid(), "WAYCOOL", "Wilson Pickett")
           table.Rows.Add(Guid.NewGuid(), "WAYCOOL", "Van Morrison")

           For Each row As DataRow In table.Rows
               ' Each node's key is its Guid string, so keys are unique, and its text joins
               ' category and name with one space, e.g. "COOL Roy Orbison".
               treeDrawBasic.Nodes.Add(row("ID").ToString(), row("Category").ToString() & " " & row("Name").ToString())
           Next row
       End Sub

       Private Sub checkBoxRemoveFocusRect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxRemoveFocusRect.CheckedChanged
           ApplyRemoveFocusRectangleDrawFilter()
       End Sub

       ''' <summary>
       ''' Assigning Nothing when unchecked matches what ResetSample does when leaving this sample's
       ''' tab.
       ''' </summary>
       Private Sub ApplyRemoveFocusRectangleDrawFilter()
           If Me.checkBoxRemoveFocusRect.Checked Then
               ' Create the draw filter.
               treeRemoveFocusRect.DrawFilter = New RemoveFocusRectangleDrawFilter()
           Else
               ' Remove the draw filter.
               treeRemoveFocusRect.DrawFilter = Nothing
           End If
       End Sub

       Private Sub checkBoxNoVerticalScrollbarCreationFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxNoVerticalScrollbarCreationFilter.CheckedChanged
           ApplyNoVerticalScrollbarCreationFilter()
       End Sub

       ''' <summary>
       ''' Pairs this check box with treeCreationBasic only; other trees keep whatever creation
       ''' filter they have.
       ''' </summary>
       Private Sub ApplyNoVerticalScrollbarCreationFilter()
           If Me.checkBoxNoVerticalScrollbarCreationFilter.Checked Then
               ' Create the creation filter.
               treeCreationBasic.CreationFilter = New NoVerticalScrollbarCreationFilter()
           Else
               ' Remove the creation filter.
               treeCreationBasic.CreationFilter = Nothing
           End If
       End Sub

       Private Sub checkBoxSmallIndentCreationFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxSmallIndentCreationFilter.CheckedChanged
           ApplySmallIndentCreationFilter()
       End Sub

       ''' <summary>
       ''' As with the other Apply methods, the filter exists only while the box is checked, and a
       ''' fresh instance is made on each check.
       ''' </summary>
       Private Sub ApplySmallIndentCreationFilter()
           If Me.checkBoxSmallIndentCreationFilter.Checked Then
               ' Create the creation filter.
               treeCreationSmallIndent.CreationFilter = New SmallIndentCreationFilter()
           Else
               ' Remove the creation filter.
               treeCreationSmallIndent.CreationFilter = Nothing
           End If
       End Sub
   End Class
