' Demonstrates the grid's three empty-state messages: one for no data source, one for a bound
' source with no rows, and one for when filtering hides every row. The combo box picks which case
' is active. Its handler enables only the matching message, loads that message's text into the
' text box, and checks a radio button whose handler rebinds the grid. The text box edits the text
' of whichever message the combo selects, and a check box adds or removes a background image on
' all three messages. The form hides instead of closing on a user close, so the same instance can
' be shown again through the samples interface.
Imports System.Resources
Imports Infragistics.Win.UltraWinGrid
Imports System.IO

Namespace SamplesExplorer
Public Class frmEmptyMessage
   Implements ISamplesBase
#Region "Class members"
   ''' <summary>
   ''' Supplies both the empty record set and the full customer list that the radio handlers bind.
   ''' </summary>
   Private dataClass As New CustomersData
   Private dataSource As Object
#End Region ' Class members

#Region "Constructor"
   Public Sub New()

      ' This call is required by the Windows Form Designer.
      InitializeComponent()

   End Sub
#End Region 'Constructor

#Region "Private methods"
   ''' <summary>
   ''' Returns a Bitmap copy that the caller owns. The copy set by chkDisplayImage_CheckedChanged is
   ''' disposed there when the box is unchecked.
   ''' </summary>
   Private Function GetImage(ByVal resourceName As String) As Image
      Dim asm As Type = GetType(frmEmptyMessage)
      ' The resource name is resolved relative to this type's namespace. The image is copied so
      ' the stream can be closed here.
      Using stm As IO.Stream = asm.Module.Assembly.GetManifestResourceStream(asm, resourceName)
         Using img As Image = Image.FromStream(stm)
            Return New Bitmap(img)
         End Using
      End Using
   End Function

   ''' <summary>
   ''' Load prepares the combo items in the same order the index-based Select Case blocks expect: 0
   ''' is no data source, 1 is no rows, 2 is no visible rows. Checking rdBtnNoDataSource starts the
   ''' grid unbound, matching index 0.
   ''' </summary>
   Private Sub frmEmptyMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ultraGrid1.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
      cmbEmptyMssgVisible.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
      cmbEmptyMssgVisible.Items.Add(My.Resources.frmEmptyMessage_NoDataSource)
      cmbEmptyMssgVisible.Items.Add(My.Resources.frmEmptyMessage_NoRows)
      cmbEmptyMssgVisible.Items.Add(My.Resources.frmEmptyMessage_NoVisibleRows)
      cmbEmptyMssgVisible.SelectedIndex = 0
      txtEmptyMessage.Text = My.Resources.frmEmptyMessage_NoDataSourceMsg
      ultraGrid1.DisplayLayout.NoDataSourceMessageText = My.Resources.frmEmptyMessage_NoDataSourceMsg
      ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageText = My.Resources.frmEmptyMessage_NoRowsMsg
      ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageText = My.Resources.frmEmptyMessage_NoVisibleRowsMsg
      rdBtnNoDataSource.Checked = True
      ultraGrid1.DisplayLayout.NoDataSourceMessageEnabled = Infragistics.Win.DefaultableBoolean.True
      ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.ForeColor = Color.Red
      ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
      ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.FontData.SizeInPoints = 12
      ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
      ' After this and the next line, all three messages use one appearance object. The red, bold,
      ' 12-point style, and any edit made through the property grid, therefore apply to every
      ' message.
      ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageAppearance = ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance
      ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageAppearance = ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance
      pgEmptyMssgAppearance.SelectedObject = ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance
   End Sub

#End Region 'Private methods

#Region "Events"
   ''' <summary>
   ''' All three messages are disabled first, so exactly one is enabled for indexes 0 to 2. Setting
   ''' txtEmptyMessage.Text raises its ValueChanged handler, which writes the resource text back
   ''' into the newly selected message, so earlier edits are replaced on each switch.
   ''' </summary>
   Private Sub cmbEmptyMssgVisible_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmptyMssgVisible.ValueChanged
      ultraGrid1.DisplayLayout.NoDataSourceMessageEnabled = Infragistics.Win.DefaultableBoolean.False
      ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageEnabled = Infragistics.Win.DefaultableBoolean.False
      ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageEnabled = Infragistics.Win.DefaultableBoolean.False

      Select Case cmbEmptyMssgVisible.SelectedIndex
         Case 0
            ultraGrid1.DisplayLayout.NoDataSourceMessageEnabled = Infragistics.Win.DefaultableBoolean.True
            txtEmptyMessage.Text = My.Resources.frmEmptyMessage_NoDataSourceMsg
            rdBtnNoDataSource.Checked = True
            Exit Select
         Case 1
            ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageEnabled = Infragistics.Win.DefaultableBoolean.True
            txtEmptyMessage.Text = My.Resources.frmEmptyMessage_NoRowsMsg
            rdBtnDisplayWithCriteria.Checked = True
            Exit Select
         ' The radio check runs first; its handler binds customers and clears the first column's
         ' filters. The condition is added only afterwards, so the clear cannot erase it. Every
         ' row fails the Equals condition, and the no-visible-rows message appears.
         Case 2
            ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageEnabled = Infragistics.Win.DefaultableBoolean.True
            txtEmptyMessage.Text = My.Resources.frmEmptyMessage_NoVisibleRowsMsg
            rdBtnDisplayAllRecords.Checked = True

            'Sets Column Filter proerty such that all the rows are filtered out in the grid.
            Dim condition As New FilterCondition(FilterComparisionOperator.Equals, "(Blanks)")
            ' Each time this case is selected, the first column gets this single condition.
            ultraGrid1.DisplayLayout.Bands(0).ColumnFilters(0).FilterConditions.Clear()
            ultraGrid1.DisplayLayout.Bands(0).ColumnFilters(0).FilterConditions.Add(condition)
            Exit Select
      End Select
   End Sub

   ''' <summary>
   ''' Binding to Nothing is the state that shows the no-data-source message.
   ''' </summary>
   Private Sub rdBtnNoDataSource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnNoDataSource.CheckedChanged
      ultraGrid1.DataSource = Nothing
   End Sub
   ''' <summary>
   ''' Paired with combo index 1, the no-rows message.
   ''' </summary>
   Private Sub rdBtnDisplayWithCriteria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnDisplayWithCriteria.CheckedChanged
      dataSource = dataClass.GetEmptyRecords
      ultraGrid1.DataSource = dataSource
   End Sub
   ''' <summary>
   ''' Clearing the first column's filters makes the rows visible again, unless index 2 adds its
   ''' condition right after this runs.
   ''' </summary>
   Private Sub rdBtnDisplayAllRecords_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBtnDisplayAllRecords.CheckedChanged
      dataSource = dataClass.GetCustomers
      ultraGrid1.DataSource = dataSource
      ultraGrid1.DisplayLayout.Bands(0).ColumnFilters(0).FilterConditions.Clear()
   End Sub
   ''' <summary>
   ''' Routes the edited text to the message the combo currently selects. For example, with index 1
   ''' selected, typing changes only NoRowsInDataSourceMessageText.
   ''' </summary>
   Private Sub txtEmptyMessage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmptyMessage.ValueChanged
      Select Case cmbEmptyMssgVisible.SelectedIndex
         Case 0
            ultraGrid1.DisplayLayout.NoDataSourceMessageText = txtEmptyMessage.Text
            Exit Select
         Case 1
            ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageText = txtEmptyMessage.Text
            Exit Select
         Case 2
            ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageText = txtEmptyMessage.Text
            Exit Select
      End Select
   End Sub
   Private Sub chkDisplayImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayImage.CheckedChanged
      ' The cast expects the sender to be an UltraCheckEditor; any other sender type throws
      ' InvalidCastException.
      Dim chkDisplayEmptyImage As Infragistics.Win.UltraWinEditors.UltraCheckEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)
      If chkDisplayEmptyImage.Checked Then
         ' The messages share one image instance. Setting it to Nothing removes the picture
         ' again.
         Dim img As Image = Me.GetImage("green-abstract-background.jpg")
         ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.ImageBackground = img
         ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageAppearance.ImageBackground = img
         ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageAppearance.ImageBackground = img
      Else
         ' The image is read before the three properties are cleared, so the single shared
         ' instance can be disposed once afterwards.
         Dim oldImage As Image = ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.ImageBackground
         ultraGrid1.DisplayLayout.NoDataSourceMessageAppearance.ImageBackground = Nothing
         ultraGrid1.DisplayLayout.Override.NoRowsInDataSourceMessageAppearance.ImageBackground = Nothing
         ultraGrid1.DisplayLayout.Override.NoVisibleRowsMessageAppearance.ImageBackground = Nothing
         If oldImage IsNot Nothing Then
            oldImage.Dispose()
         End If
      End If
   End Sub
   Private Sub frmEmptyMessage_FormClosing(ByVal sender As System.Object, _
                           ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
      ' Only a user close is turned into hiding. Other close reasons, such as application
      ' shutdown, let the form close normally.
      If e.CloseReason = CloseReason.UserClosing Then
         e.Cancel = True
         Me.Visible = False
      End If
   End Sub
   Public Sub HideMe() Implements ISamplesBase.HideMe
      Me.Hide()
   End Sub
   ''' <summary>
   ''' When owner is Nothing, any owner set earlier is kept.
   ''' </summary>
   Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
      If Not owner Is Nothing Then
         Me.Owner = owner
      End If
      MyBase.Show()
   End Sub
#End Region 'Events

#Region "ISamplesBase implementation"
   Public ReadOnly Property Description() As String
      Get
         Return My.Resources.frmEmptyMessage_Description
      End Get
   End Property

   Public ReadOnly Property SampleName() As String
      Get
         ' The sample name is whatever text the title button displays.
         Return Me.btnTitle.Text
      End Get
   End Property

   Public ReadOnly Property SampleType() As Constants_SampleType
      Get
         Return Constants_SampleType.SampleType_Feature
      End Get
   End Property

   Public ReadOnly Property PreviewPicture() As System.Drawing.Image
      Get
         ' Each read loads a new image from disk, so callers get a fresh object every time.
         ' Image.FromFile throws if the preview file is missing.
         Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\Grid_Empty_Message.png")
      End Get
   End Property

#End Region ' ISamplesBase implementation
End Class
End Namespace
