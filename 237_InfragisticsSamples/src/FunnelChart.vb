' Builds fixed sample data for a funnel chart. TestData is an observable collection that fills
' itself in its constructor with five TestDataItem entries, each pairing a label taken from
' resources with a numeric value. The items enumerate in the order they are added, so reordering
' the Add calls reorders the data.
#Region " Imports "

Imports System

#End Region ' Imports

#Region " TestData "

Public Class TestData
	Inherits System.Collections.ObjectModel.ObservableCollection(Of TestDataItem)

	Public Sub New()

		Dim impressions As New TestDataItem()
		impressions.Label = My.Resources.Resources.lblImpressions
		impressions.Value = 3000
		Add(impressions)

		Dim clicks As New TestDataItem()
		clicks.Label = My.Resources.Resources.lblClicks
		clicks.Value = 2000
		Add(clicks)

		Dim freeDownloads As New TestDataItem()
		freeDownloads.Label = My.Resources.Resources.lblFreeDownloads
		freeDownloads.Value = 1000
		Add(freeDownloads)

		Dim purchase As New TestDataItem()
		purchase.Label = My.Resources.Resources.lblPurchase
		purchase.Value = 3000
		Add(purchase)

		Dim repeatPurchase As New TestDataItem()
		repeatPurchase.Label = My.Resources.Resources.lblRepeatPurchase
		repeatPurchase.Value = 500
		Add(repeatPurchase)
	End Sub
End Class

''' <summary>
''' Label and Value are bound elsewhere by name through string member paths, so renaming either
''' property breaks that binding without a compile error.
''' </summary>
Public Class TestDataItem

#Region " Variables "

	Private m_Label As String
	Private m_Value As Double

#End Region ' Variables

#Region " Methods "

#Region " Properties "

	Public Property Label() As String
		Get
			Return Me.m_Label
		End Get
		Set(ByVal value As String)
			Me.m_Label = value
		End Set
	End Property

	Public Property Value() As Double
		Get
			Return Me.m_Value
		End Get
		Set(ByVal value As Double)
			Me.m_Value = value
		End Set
	End Property

#End Region ' Properties

#End Region ' Methods
End Class

#End Region ' TestData
