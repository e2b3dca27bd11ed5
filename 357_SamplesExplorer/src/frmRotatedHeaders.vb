' A Windows Forms sample that binds an UltraGrid to flight data and lets the user rotate the text
' of band, column and group headers. The constructor and ShowMe both run InitializeForm, which
' rebinds the data and, once only, splits the child band's columns into two captioned groups over
' two levels. Each checkbox and angle box event calls one of three Update methods. Each builds a
' TextOrientationInfo, either vertical or from the chosen angle, and assigns it to its header
' kind. When the user closes the form it is only hidden, so the same instance can be shown again.
#Region " Imports "

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing
Imports System.ComponentModel

#End Region ' Imports

Namespace SamplesExplorer
Partial Public Class frmRotatedHeaders
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

#Region "Fields"

    ''' <summary>
    ''' Created on the first LoadFlightsData call and reused on every later call, so each ShowMe
    ''' binds from the same object.
    ''' </summary>
    Private m_ADOFlights As clsADOFlights

#End Region ' Fields

#Region "Constructor"

    Public Sub New()

        Me.InitializeComponent()
        ' InitializeComponent must run first because InitializeForm reads ultraGrid1 and its
        ' bands.
        Me.InitializeForm()

    End Sub

#End Region ' Constructor

#Region "Methods"

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++ ISamplesBase ++++++++++++++++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

#Region "Implemented Methods"

    Public Sub HideMe() Implements ISamplesBase.HideMe

        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        ' Reruns InitializeForm on every show, so the data is rebound each time, while the group
        ' guard keeps groups from being added twice.
        Me.InitializeForm()
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If
        Me.Show()
        ' Escape now acts as a click on btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

#End Region ' Implemented Methods

    Private Sub frmDocumentExport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' if the user is closing the form, then hide it.
        If e.CloseReason = CloseReason.UserClosing Then
            ' Cancelling keeps the form object alive for a later ShowMe; any other close reason
            ' lets the form close normally.
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Private Sub InitializeForm()

        Me.LoadFlightsData()

        ' The groups are built only once, and only when the child band exists.
        If Me.ultraGrid1.DisplayLayout.Bands.Count < 2 OrElse Me.ultraGrid1.DisplayLayout.Bands(1).Groups.Count > 0 Then
            ' Fewer than two bands means there is no child band to group, and existing groups mean
            ' the layout was already built.
            Return
        End If

        ' Create a second band level for the grid.
        Me.ultraGrid1.DisplayLayout.Bands(1).LevelCount = 2

        ' Add a group and give it the appropriate caption.
        Dim group As UltraGridGroup = Me.ultraGrid1.DisplayLayout.Bands(1).Groups.Add()
        group.Header.Caption = My.Resources.frmRotatedHeaders_Group + " 1"

        ' Change the group column collection.
        group.Columns.Add(Me.ultraGrid1.DisplayLayout.Bands(1).Columns(0), 0)
        ' With LevelCount 2, column 0 sits on level 0 and columns 1 and 2 share level 1 beneath
        ' it, so group 1 shows two rows of headers.
        group.Columns.Add(Me.ultraGrid1.DisplayLayout.Bands(1).Columns(1), 1)
        group.Columns.Add(Me.ultraGrid1.DisplayLayout.Bands(1).Columns(2), 1)

        ' Add a second group and give it the appropriate caption.
        Dim group2 As UltraGridGroup = Me.ultraGrid1.DisplayLayout.Bands(1).Groups.Add()
        group2.Header.Caption = My.Resources.frmRotatedHeaders_Group + " 2"

        ' Update the collection for the rest of the columns.
        Dim i As Integer
        ' Every child column from index 3 on goes to level 0 of group 2; with three or fewer
        ' columns the loop never runs and group 2 stays empty.
        For i = 3 To Me.ultraGrid1.DisplayLayout.Bands(1).Columns.Count - 1
            group2.Columns.Add(Me.ultraGrid1.DisplayLayout.Bands(1).Columns(i), 0)
        Next
    End Sub

    Private Sub LoadFlightsData()

        ' Load the flights data.
        If m_ADOFlights Is Nothing Then
            m_ADOFlights = New clsADOFlights
        End If

        ' When DBExists is false no binding is made, so the grid keeps whatever data source it
        ' already had.
        If (m_ADOFlights.DBExists = True) Then
            Me.ultraGrid1.SetDataBinding(m_ADOFlights.GetDataSet, m_ADOFlights.GetRootTable)
        End If

    End Sub

    Private Sub UpdateBandHeaders()

        ' Obtain the relevant TextOrientationInfo object.
        Dim ori As TextOrientationInfo
        ' Only band 0's header is changed here, while the column and group methods set Override
        ' values that apply across the layout.
        If (Me.cbBandVertical.Checked) Then
            ori = TextOrientationInfo.Vertical
        Else
            ' Convert.ToInt32 rounds the Decimal angle to the nearest even integer on ties, so
            ' 44.5 becomes 44 and 45.5 becomes 46.
            ori = New TextOrientationInfo(Convert.ToInt32(Me.nudBandAngle.Value), TextFlowDirection.Horizontal)
        End If

        ' Initialize the appropriate property.
        Me.ultraGrid1.DisplayLayout.Bands(0).Header.TextOrientation = ori

    End Sub

    Private Sub UpdateColumnHeaders()

        ' Obtain the relevant TextOrientationInfo object.
        Dim ori As TextOrientationInfo
        If (Me.cbColumnVertical.Checked) Then
            ori = TextOrientationInfo.Vertical
        Else
            ori = New TextOrientationInfo(Convert.ToInt32(Me.nudColumnAngle.Value), TextFlowDirection.Horizontal)
        End If

        ' Initialize the appropriate property.
        Me.ultraGrid1.DisplayLayout.Override.ColumnHeaderTextOrientation = ori

    End Sub

    Private Sub UpdateGroupHeaders()

        ' Obtain the relevant TextOrientationInfo object.
        Dim ori As TextOrientationInfo
        If (Me.cbGroupVertical.Checked) Then
            ori = TextOrientationInfo.Vertical
        Else
            ori = New TextOrientationInfo(Convert.ToInt32(Me.nudGroupAngle.Value), TextFlowDirection.Horizontal)
        End If

        ' Initialize the appropriate property.
        Me.ultraGrid1.DisplayLayout.Override.GroupHeaderTextOrientation = ori

    End Sub

#End Region ' Methods

    Private Sub cbBandVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBandVertical.CheckedChanged
        ' Disables the angle box while vertical is checked. The update is called directly because
        ' changing Enabled does not raise ValueChanged.
        Me.nudBandAngle.Enabled = Not Me.cbBandVertical.Checked
        Me.UpdateBandHeaders()
    End Sub

    Private Sub cbColumnVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbColumnVertical.CheckedChanged
        Me.nudColumnAngle.Enabled = Not Me.cbColumnVertical.Checked
        Me.UpdateColumnHeaders()
    End Sub

    Private Sub cbGroupVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroupVertical.CheckedChanged
        Me.nudGroupAngle.Enabled = Not Me.cbGroupVertical.Checked
        Me.UpdateGroupHeaders()
    End Sub

    Private Sub nudBandAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudBandAngle.ValueChanged
        Me.UpdateBandHeaders()
    End Sub

    Private Sub nudColumnAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudColumnAngle.ValueChanged
        Me.UpdateColumnHeaders()
    End Sub

    Private Sub nudGroupAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudGroupAngle.ValueChanged
        Me.UpdateGroupHeaders()
    End Sub

#Region "Properties"

    Public ReadOnly Property Description As String
        Get
            Return Me.lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture As Image
        Get
            ' Reads the file again on every access and returns a new Image each time;
            ' Image.FromFile throws if the file is missing.
            Return Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\RotatedHeaders.PNG")
        End Get
    End Property

#End Region ' Properties

End Class
End Namespace
