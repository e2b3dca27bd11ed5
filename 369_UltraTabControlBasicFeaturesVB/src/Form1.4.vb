Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Data Members"
#Region "Multiple Tabs"

#Region "Tab 1 - Tooltip Test"
#End Region 'Tab 1 - Tooltip Test

#Region "Tab 2 - Appearances"
#End Region 'Tab 2 - Appearances


#Region "Tab 5 - Navigation"
#End Region 'Tab 5 - Navigation

#Region "Tab 6 - Appearances - ImageList "
#End Region 'Tab 6 - Appearances - ImageList

#Region "Tab 11 - Styles - Button Diplay"
#End Region  'Tab 11 - Styles - Button Diplay


#Region "Tab 12 - Groups"
#End Region 'Tab 12 - Groups

#Region "Tab 13 - Centered Close Button"
#End Region 'Tab 13 - Centered Close Button

#Region "Tab 16 - NavigationStyle"
#End Region 'Tab 16 - NavigationStyle

#Region "Tab 17 - TabLayoutStyle, ViewStyle"
#End Region 'Tab 17 - TabLayoutStyle, ViewStyle

#Region "Tab 18 - ShowPartialTabs, ShowTabListButton"

#End Region 'Tab 18 - ShowPartialTabs, ShowTabListButton


#Region "Tab 32 - LayoutTabArea behavior"
    ''' <summary>
    ''' Private WithEvents fields are reachable only inside Form1, including its other partial
    ''' files. The Friend fields are visible to the whole assembly, so changing access here limits
    ''' which code can handle or reassign these controls.
    ''' </summary>
    Private WithEvents optCloseButtons As RadioButton

#Region "TabCloseButton"
    Private WithEvents grpTabCloseButton As GroupBox


    Private WithEvents cboTabCloseButtonVisibility As ComboBox
    Private WithEvents lblTabCloseButtonVisibility As Label

    Private WithEvents cboTabCloseButtonAlignment As ComboBox
    Private WithEvents lblTabCloseButtonAlignment As Label
#End Region
#End Region

#End Region
#End Region

End Class
