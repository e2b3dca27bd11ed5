Imports System.Windows.Forms
Imports System.Drawing

Public Class FindDialog
    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Height each group gains when expanded, e.g. expanded 168 and collapsed 20 give 148.
    ''' </summary>
    Private heightFindOptionsDiff As Integer
    Private heightResultOptionsDiff As Integer
    Private Sub FindDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' We need to expand the UltraGroupBox controls so we can figure out
        ' what size to use for the delta.
        grpFindOptions.Expanded = True
        grpResultOptions.Expanded = True

        ' grab the original heights from the expanded groups
        Dim originalHeightFindOptionsExpanded As Integer = grpFindOptions.Height
        Dim originalHeightResultOptionsExpanded As Integer = grpResultOptions.Height

        ' Collapse the groupboxes.
        grpFindOptions.Expanded = False
        grpResultOptions.Expanded = False

        ' grab the original heights from the collapsed groups
        Dim originalHeightFindOptionsCollapsed As Integer = grpFindOptions.Height
        Dim originalHeightResultOptionsCollapsed As Integer = grpResultOptions.Height

        ' Initialize height deltas
        heightFindOptionsDiff = originalHeightFindOptionsExpanded - originalHeightFindOptionsCollapsed
        heightResultOptionsDiff = originalHeightResultOptionsExpanded - originalHeightResultOptionsCollapsed

        ' now expand the groups again
        grpFindOptions.Expanded = True
        grpResultOptions.Expanded = True

        ' subscribe to the ExpandedStateChanged event
        AddHandler grpFindOptions.ExpandedStateChanged, AddressOf OnGroupBoxExpandedStateChanged
        AddHandler grpResultOptions.ExpandedStateChanged, AddressOf OnGroupBoxExpandedStateChanged

    End Sub
    Private Sub OnGroupBoxExpandedStateChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' cast sender to an UltraExpandableGroupBox
        Dim ueg As Infragistics.Win.Misc.UltraExpandableGroupBox = _
            DirectCast(sender, Infragistics.Win.Misc.UltraExpandableGroupBox)

        If Not ueg Is Nothing Then

            Dim heightDiff As Integer
            ' set the height of the form accordingly
            If ueg Is grpFindOptions Then heightDiff = heightFindOptionsDiff Else heightDiff = heightResultOptionsDiff
            ' Collapsing uses the same delta negated, so repeated toggles return the form to its
            ' original height.
            If Not ueg.Expanded Then heightDiff = heightDiff * (-1)
            Me.Height += heightDiff

            ' Now adjust the top of the controls below the groupbox is appropriate.
            ' Basing the adjustment off of whether the top of the cvontrol is below
            ' the top of the groupbox allows us to avoid determing which groupbox was
            ' expanded or collapsed.
            For Each childItem As Control In Me.Controls
                ' Only controls whose top is strictly below this group's top move, so the group
                ' itself stays put and controls above it are untouched.
                If ueg.Location.Y < childItem.Location.Y Then
                    childItem.Location = New System.Drawing.Point( _
                        childItem.Location.X, childItem.Location.Y + heightDiff)
                End If
            Next childItem

        End If

    End Sub

    Private Sub chkUse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUse.CheckedChanged
        cmboUse.Enabled = chkUse.Checked
    End Sub
End Class
