' Shows a grid of flight data whose rows, cells and headers are drawn translucently over a
' background picture, with two track bars setting the alpha levels. Load marks every row, cell and
' header appearance part to use its AlphaLevel, and UpdateDisplay copies the bar values into those
' AlphaLevel settings whenever a bar scrolls. InitializeForm resets both bars, rebinds the data
' and reapplies the levels; it runs from the constructor and again from every ShowMe. A user close
' only hides the form, so the same instance can be shown again.
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmAlphaBlend
    Implements ISamplesBase

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
        InitializeForm()
	End Sub

#Region "ISamplesBase"
#Region "ISamplesBase_HideMe"
    Public Sub HideMe() Implements ISamplesBase.HideMe

		Me.Hide()

	End Sub
	#End Region


#Region "ISamplesBase_ShowMe"
    ''' <summary>
    ''' Each call resets both alpha levels to the maximum and rebinds the grid before showing the
    ''' form modelessly.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe

		InitializeForm()

		If Not (owner Is Nothing) Then
			Me.Owner = owner
		End If

		MyBase.Show()

		' Pressing Esc clicks btnTitle.
		Me.CancelButton = btnTitle

		Me.MaximizeBox = True

	End Sub
	#End Region

    Public ReadOnly Property Description() As String
        Get
            Return Me.lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

	Public ReadOnly Property PreviewPicture() As System.Drawing.Image

		Get

			' Reads the preview file from disk on every access.
			Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\alphablending.png")

		End Get

	End Property

    Public ReadOnly Property SampleType() As Constants_SampleType

        Get

            Return Constants_SampleType.SampleType_Feature

		End Get

	End Property
#End Region

    ''' <summary>
    ''' While set, UpdateDisplay makes no changes.
    ''' </summary>
    Dim m_bInInit As Boolean
    Private m_ADOFlights As clsADOFlights

    Private Sub frmAlphaBlend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Dim s As String

		s = clsSamplesPath.GraphicsPath

		With Me.UltraGrid1.DisplayLayout

			' An empty graphics path means no background image is loaded.
			If s.Length > 0 Then
				.Appearance.ImageBackground = System.Drawing.Image.FromFile(s & "/Backgrounds/nasa_eagle_wide.jpg")
				.Appearance.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
			Else
				'	eliminate the picture background if files are not accessible 
				.Appearance.ImageBackground = Nothing
			End If

			.Override.RowSelectors = DefaultableBoolean.True

			'CREATE DISPLAY SO YOU CAN SEE THROUGH EVERYTHING
			.Override.RowAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.RowAppearance.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.RowAppearance.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.RowAppearance.ImageAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.RowAppearance.ForegroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel

			.Override.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.CellAppearance.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.CellAppearance.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.CellAppearance.ImageAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.CellAppearance.ForegroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel

			.Override.HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.HeaderAppearance.ImageBackgroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.HeaderAppearance.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.HeaderAppearance.ImageAlpha = Infragistics.Win.Alpha.UseAlphaLevel
			.Override.HeaderAppearance.ForegroundAlpha = Infragistics.Win.Alpha.UseAlphaLevel

			'	so we can see WHERE the alpha transparency arises, we set a 
			'	large Cellpadding and cell spacing
			.Override.CellPadding = 10
			.Override.CellSpacing = 10
			' Clicking a cell selects its whole row.
			.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

			.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid

		End With

	End Sub

	Private Sub UpdateDisplay()

		If m_bInInit Then
			Return
		End If

		With Me.UltraGrid1.DisplayLayout

			'	set the alpha level for all rows and headers via the .Override member
			.Override.RowAppearance.AlphaLevel = Me.GetAlphaLevel

			.Override.HeaderAppearance.AlphaLevel = Me.GetAlphaLevel

			'	set the cell alpha level via the Layout.Override.CellAppearance member
			.Override.CellAppearance.AlphaLevel = Me.GetCellAlphaLevel

		End With

	End Sub

	Private Function GetAlphaLevel() As Long

		Return Me.tbrAlphaLevel.Value

	End Function

	Private Function GetCellAlphaLevel() As Long

		Return Me.tbrCellAlphaLevel.Value

	End Function

	Private Sub tbrAlphaLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrAlphaLevel.Scroll

		UpdateDisplay()

	End Sub

	Private Sub tbrCellAlphaLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrCellAlphaLevel.Scroll

		UpdateDisplay()

	End Sub

	Private Sub InitializeForm()

		' Both bars run from 1 to 255 and start at 255, the highest level.
		Me.tbrAlphaLevel.Minimum = 1
		Me.tbrAlphaLevel.Maximum = 255
		Me.tbrCellAlphaLevel.Minimum = 1
		Me.tbrCellAlphaLevel.Maximum = 255

		Me.tbrAlphaLevel.Value = 255
		Me.tbrCellAlphaLevel.Value = 255

		'	Load the data into the UltraGrid
		LoadFlightsData()

		UpdateDisplay()

	End Sub

	Private Sub LoadFlightsData()

		' The data object is created once and reused; the grid is bound only when its database
		' exists, and otherwise it stays as it was.
		If m_ADOFlights Is Nothing Then
			m_ADOFlights = New clsADOFlights
		End If

		If m_ADOFlights.DBExists = True Then

			With m_ADOFlights

				'	Load the data into the UltraGrid
				Me.UltraGrid1.SetDataBinding(.GetDataSet, .GetRootTable)

			End With

		End If

	End Sub

	Private Sub frmAlphaBlend_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' A close caused by anything other than the user, such as application shutdown, proceeds
		' normally; a user close is cancelled and the form is only hidden.
		If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

		e.Cancel = True
		Me.Visible = False

	End Sub

End Class
End Namespace
