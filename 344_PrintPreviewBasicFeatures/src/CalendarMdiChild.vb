Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Summary description for CalendarMdiChild.
''' </summary>
Partial Public Class CalendarMdiChild
    Implements ISupportPrint

#Region "Constructor Code"

    Public Sub New()
        '
        ' Required for Windows Form Designer support
        '
        Me.InitializeComponent()
    End Sub 'New

    Public Sub New(ByVal autoGenerate As Boolean)
        ' Chains to the parameterless constructor so InitializeComponent creates
        ' ultraCalendarInfo1 before GenerateData fills it.
        Me.New()
        If autoGenerate Then
            ' Data goes into the calendar info that every view and the print document share,
            ' so all tabs and printouts show it. The window runs from 10 days before today to
            ' 90 days after.
            CalendarInfoDataGenerator.GenerateData(Me.ultraCalendarInfo1, 200, 20, DateTime.Today.AddDays(-10), DateTime.Today.AddDays(90), DefaultableBoolean.[False], DefaultableBoolean.[False], True, DefaultableBoolean.[True], _
                (24 * 60), 8)
        End If
    End Sub

#End Region ' Constructor Code

#Region "Print/PrintPreview Code"

    ''' <summary>
    ''' Implementation of ISupportPrint to enable print functionality
    ''' </summary>
    Public ReadOnly Property PrintDocument() As PrintDocument Implements ISupportPrint.PrintDocument
        Get
            ' Returns the same document each time, so printing uses whichever PrintStyle the
            ' last tab change set.
            Return Me.ultraSchedulePrintDocument1
        End Get
    End Property

#End Region ' Print/PrintPreview Code

#Region "TabControl Code"

    ''' <summary>
    ''' Event is fired when the selected tab is changed.
    ''' </summary>
    Private Sub ultraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles ultraTabControl1.SelectedTabChanged
        ' Matches tab key to PrintStyle. View individual files for items that
        ' occur when a method or property is called and the SchedulePrintStyle
        ' matches the tab key.
        Select Case e.Tab.Key
            ' Keys must match the tab Key strings set in InitializeComponent. An unmatched key
            ' leaves the previous PrintStyle in place.
            Case "Day"
                Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Daily

            Case "Month"
                Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Monthly

            Case "Week"
                Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Weekly

            Case "Year"
                ' The Year tab prints in TriFold style rather than a yearly style.
                Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.TriFold
        End Select
    End Sub 'ultraTabControl1_SelectedTabChanged

#End Region ' TabControl Code

#Region "OnLoad Code"

    ''' <summary>
    ''' Overridden OnLoad event. Sets the width on one of our controls
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' We need to set the size of our non dockable control because for some reason
        ' even though he documentation says that this property is readonly, it is still writable,
        ' but it is forcing us to figure out the width and set it at runtime since we are
        ' doing everything from the designer and non of these types of properties will be saved
        ' to the resx file. 
        Me.ultraMonthViewMulti1.Width = Me.ultraMonthViewMulti1.GetControlSize(1, 1).Width
    End Sub 'OnLoad

#End Region ' OnLoad Code
End Class 'CalendarMdiChild
