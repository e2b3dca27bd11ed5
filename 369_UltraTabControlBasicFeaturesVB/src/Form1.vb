' Declares the controls of a Windows Forms window built around two Infragistics UltraTabControl
' instances, along with the standard inputs that sit on their pages: number spinners, track bars,
' combo boxes, check boxes, radio buttons, property grids, a list view and a checked list box.
' Every control is a Friend WithEvents field. Assigning one of these fields detaches any
' Handles-clause handlers from the old object and attaches them to the new one. None of the fields
' has an initializer, so each one is Nothing until it is assigned, and using a member before then
' throws a NullReferenceException.
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for components that are not controls. Because it is Private, only code inside
    ''' Form1 can reach it; the Friend fields below are visible to the whole assembly.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Auto-Generated Code"

    ''' <summary>
    ''' Four column header fields for a ListView. A header only shows once it has been added to that
    ''' list view's Columns collection, so declaring it here does not create a column.
    ''' </summary>
    Friend WithEvents columnHeader5 As ColumnHeader
    Friend WithEvents columnHeader6 As ColumnHeader
    Friend WithEvents columnHeader7 As ColumnHeader
    Friend WithEvents columnHeader8 As ColumnHeader
    ''' <summary>
    ''' First of the two UltraTabControl fields. WithEvents means that replacing the instance keeps
    ''' Handles-clause handlers attached to whichever object the field currently holds.
    ''' </summary>
    Friend WithEvents wizard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Shared controls page belonging to one of the tab controls, kept separate from the per-tab
    ''' page controls declared around it.
    ''' </summary>
    Friend WithEvents ultraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' An UltraTabPageControl is the container for the content of a single tab; child controls
    ''' placed on it show only while that tab's content is displayed.
    ''' </summary>
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpTabWidthConstraints As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The maximum and minimum width spinners are separate NumericUpDown controls, so nothing here
    ''' keeps the minimum at or below the maximum. NumericUpDown.Value is a Decimal, so copying it
    ''' to an Integer property needs a conversion. For example, CInt(12.5D) gives 12, because VB
    ''' rounds halves to even.
    ''' </summary>
    Friend WithEvents udMaxTabWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents udMinTabWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents grpTabSize As System.Windows.Forms.GroupBox
    Friend WithEvents udTabSizeHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents udTabSizeWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTabSizeWidth As System.Windows.Forms.Label
    Friend WithEvents grpTabsPerRow As System.Windows.Forms.GroupBox
    Friend WithEvents udTabsPerRow As System.Windows.Forms.NumericUpDown
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents grpMultiRowSettings As System.Windows.Forms.GroupBox
    Friend WithEvents udMaxVisibleTabRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ComboBox fields hold whatever items they are filled with. SelectedItem is Nothing and
    ''' SelectedIndex is -1 until a selection is made, so code that reads them must handle the
    ''' no-selection case.
    ''' </summary>
    Friend WithEvents coMultiRowSelectionStyle As System.Windows.Forms.ComboBox
    Friend WithEvents coTextOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents coTabOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents coTabLayoutStyle As System.Windows.Forms.ComboBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents coStyle As System.Windows.Forms.ComboBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents chAllowTabMoving As System.Windows.Forms.CheckBox
    Friend WithEvents ultraTabPageControl33 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' A CheckedListBox keeps checked state separately from selection. CheckedItems lists only the
    ''' ticked entries, whichever item is currently selected.
    ''' </summary>
    Friend WithEvents liEvents As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdClearEventLog As System.Windows.Forms.Button
    ''' <summary>
    ''' ListView for rows that use the four column headers declared at the top. Clearing its Items
    ''' collection removes the rows but leaves the columns.
    ''' </summary>
    Friend WithEvents lvEventLog As System.Windows.Forms.ListView
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents ultraTabPageControl34 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lbltabs As System.Windows.Forms.Label
    Friend WithEvents coTabs As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A PropertyGrid edits whatever object is assigned to its SelectedObject property. While that
    ''' property is Nothing, the grid shows no properties.
    ''' </summary>
    Friend WithEvents pgTab As System.Windows.Forms.PropertyGrid
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents ultraTabPageControl35 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpTabPadding As System.Windows.Forms.GroupBox
    Friend WithEvents udTabPaddingHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents udTabPaddingWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents grpInterRowSpacing As System.Windows.Forms.GroupBox
    Friend WithEvents lblInterRowSpacing As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value must stay between Minimum and Maximum; setting a value outside that range
    ''' throws ArgumentOutOfRangeException. For example, with a range of 0 to 10, assigning 11 fails
    ''' instead of clamping.
    ''' </summary>
    Friend WithEvents tbInterRowSpacing As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Each spacing track bar is declared together with a check box and a label, so the enabled
    ''' state and the displayed number are separate controls that must be updated together with the
    ''' bar.
    ''' </summary>
    Friend WithEvents chInterRowSpacingDefault As System.Windows.Forms.CheckBox
    Friend WithEvents grpInterTabSpacing As System.Windows.Forms.GroupBox
    Friend WithEvents lblInterTabSpacing As System.Windows.Forms.Label
    Friend WithEvents tbInterTabSpacing As System.Windows.Forms.TrackBar
    Friend WithEvents chInterTabSpacingDefault As System.Windows.Forms.CheckBox
    Friend WithEvents chHotTrack As System.Windows.Forms.CheckBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents coAppearances As System.Windows.Forms.ComboBox
    Friend WithEvents pgAppearance As System.Windows.Forms.PropertyGrid
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents chSupportsThemes As System.Windows.Forms.CheckBox
    Friend WithEvents grpTabPageMargins As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Four track bars, one for each side's margin, plus a reset button and five labels. Each bar
    ''' has its own range, so a value copied from one bar to another can be out of range for the
    ''' second.
    ''' </summary>
    Friend WithEvents tbLeftMargin As System.Windows.Forms.TrackBar
    Friend WithEvents cmdResetMarginsToDefaults As System.Windows.Forms.Button
    Friend WithEvents lblMarginSizerInner As System.Windows.Forms.Label
    Friend WithEvents lblTopMargin As System.Windows.Forms.Label
    Friend WithEvents lblBottomMargin As System.Windows.Forms.Label
    Friend WithEvents lblLeftMargin As System.Windows.Forms.Label
    Friend WithEvents lblRightMargin As System.Windows.Forms.Label
    Friend WithEvents tbBottomMargin As System.Windows.Forms.TrackBar
    Friend WithEvents tbRightMargin As System.Windows.Forms.TrackBar
    Friend WithEvents tbTopMargin As System.Windows.Forms.TrackBar
    Friend WithEvents ultraTabPageControl36 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chScrollButtonsThemed As System.Windows.Forms.CheckBox
    Friend WithEvents grpScrollButtonTypes As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' With AutoCheck on, checking one RadioButton clears the other radio buttons that share its
    ''' parent container. Which buttons are exclusive therefore depends on the container they are
    ''' placed in, not on the order of these fields.
    ''' </summary>
    Friend WithEvents optScrollButtonsSpecific As System.Windows.Forms.RadioButton
    Friend WithEvents optScrollButtonsDefault As System.Windows.Forms.RadioButton
    Friend WithEvents grpScrollButtonsSpecific As System.Windows.Forms.GroupBox
    Friend WithEvents grpScrollTrackExtent As System.Windows.Forms.GroupBox
    Friend WithEvents lblScrollTrackExtent As System.Windows.Forms.Label
    Friend WithEvents tbScrollTrackExtent As System.Windows.Forms.TrackBar
    Friend WithEvents chScrollTrackExtentDefault As System.Windows.Forms.CheckBox
    Friend WithEvents chThumb As System.Windows.Forms.CheckBox
    Friend WithEvents chFirstLast As System.Windows.Forms.CheckBox
    Friend WithEvents chNextPagePreviousPage As System.Windows.Forms.CheckBox
    Friend WithEvents chNextPrevious As System.Windows.Forms.CheckBox
    Friend WithEvents coScrollButtonStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblScrollButtonStyle As System.Windows.Forms.Label
    Friend WithEvents coScrollArrowStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblScrollArrowStyle As System.Windows.Forms.Label
    Friend WithEvents coScrollButtons As System.Windows.Forms.ComboBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Five radio buttons on a panel. Because they share one parent, at most one of them can be
    ''' checked at a time when AutoCheck is on.
    ''' </summary>
    Friend WithEvents optScrollButtons As System.Windows.Forms.RadioButton
    Friend WithEvents optAppearance As System.Windows.Forms.RadioButton
    Friend WithEvents optTabs As System.Windows.Forms.RadioButton
    Friend WithEvents optEvents As System.Windows.Forms.RadioButton
    Friend WithEvents optStyle As System.Windows.Forms.RadioButton
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents pictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Second UltraTabControl. The pages and shared page declared after it are separate from those
    ''' of the first control, and a page control is hosted by only one tab control at a time.
    ''' </summary>
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents textBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSelectedTab As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered page-control fields are declared out of numeric order, with 7 near the end.
    ''' Declaration order has no effect here because none of the fields has an initializer; tab
    ''' order comes from the tab control, not from field order.
    ''' </summary>
    Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl22 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl25 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl27 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl28 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl29 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl30 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl31 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl32 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents coNavigationStyle As System.Windows.Forms.ComboBox
    Friend WithEvents label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Splitter resizes the control docked next to it, so its behaviour depends on the docking
    ''' order of its siblings rather than on anything in this field.
    ''' </summary>
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents coViewStyle As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' VB identifiers are case-insensitive, so Label20 and label20 are the same name. Adding a
    ''' field that differs from this one only in case causes a duplicate-declaration error.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents coShowPartialTabs As System.Windows.Forms.ComboBox
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents coShowTabListButton As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The field name UltraTabPageControl37 starts with the type name UltraTabPageControl but is a
    ''' separate identifier. Only the trailing digits tell it apart from the type, so keep them when
    ''' renaming.
    ''' </summary>
    Friend WithEvents UltraTabPageControl37 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Last label field. Like the other labels it only displays text, and WithEvents on it costs
    ''' nothing unless some handler names it in a Handles clause.
    ''' </summary>
    Friend WithEvents label21 As System.Windows.Forms.Label

#End Region

End Class
