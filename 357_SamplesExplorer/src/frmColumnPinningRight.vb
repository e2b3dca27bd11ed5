' A sample form binds a grid to a flights table and lets one option set per column move that
' column's fixed header to the grid's right edge. The constructor and every ShowMe call run
' InitializeForm. It binds the data when the database exists, which raises InitializeLayout to set
' the column order and fix Flight_ID and Comments. It then re-applies the Comments option. Each
' option set's ValueChanged handler maps its own control name to one column and sets that header's
' FixOnRight from the option value. A close by the user only hides the form, so it can be shown
' again.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Namespace SamplesExplorer
	Public Class frmColumnPinningRight
		Implements ISamplesBase

#Region " Local Variables "

		''' <summary>
		''' Created on the first load and reused by later ShowMe calls, so only the grid is rebound
		''' each time.
		''' </summary>
		Private m_ADOFlights As clsADOFlights

#End Region ' # End Local Variables 

#Region " Constructor "

		Public Sub New()

			' This call is required by the Windows Form Designer.
			InitializeComponent()

			InitializeForm()

		End Sub

		Private Sub InitializeForm()

			' Bind the grids to the datasources. 
			Me.LoadFlightsData()

			' The chosen item's value is what optionSet_ValueChanged turns into the Comments
			' header's FixOnRight setting.
			optComments.CheckedIndex = 1
			' The index may already be 1 after a rebind, which raises no change event, so apply it here.
			optionSet_ValueChanged(optComments, System.EventArgs.Empty)
		End Sub

#End Region ' # End Constructor

#Region " Private Methods "

		Private Sub LoadFlightsData()

			If m_ADOFlights Is Nothing Then
				m_ADOFlights = New clsADOFlights
			End If

			' When the database is missing, the grid stays unbound and the option handler returns
			' early, so no columns are touched.
			If m_ADOFlights.DBExists Then
				ultraGrid1.SetDataBinding(m_ADOFlights.GetDataSet, "Flights")
			End If
		End Sub

		Public Sub HideMe() Implements ISamplesBase.HideMe
			Me.Hide()
		End Sub

		Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
			' always re-initialize form on entry
			' since bound columns can change location
			' and visibility
			Me.InitializeForm()

			If Not IsNothing(owner) Then
				Me.Owner = owner
			End If

			Me.Show()

			' set the cancel button so that Esc can be used to close
			Me.CancelButton = Me.btnTitle

			Me.CenterToScreen()

			Me.MaximizeBox = True

		End Sub

#End Region ' # End Private Methods

#Region " Event Handlers "


		Private Sub frmColumnPinningRight_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
			' Only closes started by the user are cancelled, while other reasons such as
			' application shutdown still let the form close.
			If e.CloseReason = CloseReason.UserClosing Then
				e.Cancel = True
				Me.Visible = False
			End If
		End Sub

		Private Sub optionSet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFlightId.ValueChanged, optShuttleId.ValueChanged, optDepartureCity.ValueChanged, optArrivalCity.ValueChanged, optDepartureDate.ValueChanged, optArrivalDate.ValueChanged, optComments.ValueChanged
			' Changes raised before the grid is bound, or with no database, have no columns to
			' look up, so they are ignored.
			If ultraGrid1.DataSource Is Nothing Then Return

			Dim radio As UltraOptionSet = TryCast(sender, UltraOptionSet)

			If radio IsNot Nothing Then

				' set the FixOnRight property depending on the value of the option sets. 
				Dim setting As DefaultableBoolean = CType(IIf(CBool(radio.Value), DefaultableBoolean.[True], DefaultableBoolean.[False]), DefaultableBoolean)

				' CBool reads the option value, so a value such as 1 or True gives
				' DefaultableBoolean.True and 0 or False gives False, and only band 0 columns
				' change.
				Dim columns As ColumnsCollection = ultraGrid1.DisplayLayout.Bands(0).Columns

				' Dispatch is by control Name, so a renamed option set matches no case and pins
				' nothing.
				Select Case radio.Name
					Case "optFlightId"
						columns("Flight_ID").Header.FixOnRight = setting

					Case "optShuttleId"
						columns("Shuttle_ID").Header.FixOnRight = setting

					Case "optDepartureCity"
						columns("Departure_City").Header.FixOnRight = setting

					Case "optArrivalCity"
						columns("Arrival_City").Header.FixOnRight = setting

					Case "optDepartureDate"
						columns("Departure_Date").Header.FixOnRight = setting

					Case "optArrivalDate"
						columns("Arrival_Date").Header.FixOnRight = setting

					Case "optComments"
						columns("Comments").Header.FixOnRight = setting
				End Select

			End If

		End Sub

		''' <summary>
		''' Positions 0 to 6 set the starting left-to-right order, and Flight_ID and Comments are
		''' the only headers marked Fixed here.
		''' </summary>
		Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
			Dim band As UltraGridBand = e.Layout.Bands(0)

			Dim header As ColumnHeader = band.Columns("Flight_ID").Header

			' fix flight ID onto the left
			header.Fixed = True
			header.VisiblePosition = 0

			band.Columns("Shuttle_ID").Header.VisiblePosition = 1
			band.Columns("Departure_City").Header.VisiblePosition = 2
			band.Columns("Arrival_City").Header.VisiblePosition = 3
			band.Columns("Departure_Date").Header.VisiblePosition = 4
			band.Columns("Arrival_Date").Header.VisiblePosition = 5

			header = band.Columns("Comments").Header
			header.Fixed = True
			header.VisiblePosition = 6
		End Sub

#End Region ' Event Handlers

#Region " ISamplesBase Implementation "

#Region "Description"
		Public ReadOnly Property Description() As String

			Get
				Return lblDescription.Text
			End Get

		End Property
#End Region

#Region "SampleName"
		Public ReadOnly Property SampleName() As String
			Get
				Return Me.btnTitle.Text
			End Get
		End Property
#End Region

#Region "SampleType"
		Public ReadOnly Property SampleType() As Constants_SampleType

			Get
				Return Constants_SampleType.SampleType_Feature
			End Get

		End Property
#End Region

#Region "PreviewPicture"
		Public ReadOnly Property PreviewPicture() As System.Drawing.Image
			Get
				' The image is read from disk on every get, and FromFile throws if the preview
				' file is absent.
				Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\" & "ColumnPinningRight.png")
			End Get
		End Property
#End Region

#End Region ' # End ISamplesBase Implementation
	End Class
End Namespace
