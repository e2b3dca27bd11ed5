' Supplies a live-updating list of five labeled counters. The constructor seeds each counter with
' a ceiling and a start value, then starts a one-second timer. Each tick bumps one randomly chosen
' item and removes it from the collection when its CeilingReached check reports true.
Option Strict On
Imports System.Collections.ObjectModel


Public Class TestData
	Inherits ObservableCollection(Of TestDataItem)
	Private rnd As New Random()
	Private timer As New Timer()
    Public Sub New()

        Me.Add(New TestDataItem(My.Resources.lblImpressions, 3000, 50))
        Me.Add(New TestDataItem(My.Resources.lblClicks, 2000, 40))
        Me.Add(New TestDataItem(My.Resources.lblFreeDownloads, 1000, 30))
        Me.Add(New TestDataItem(My.Resources.lblPurchase, 500, 20))
        Me.Add(New TestDataItem(My.Resources.lblRepeatPurchase, 40, 10))

        timer.Interval = 1000
        AddHandler timer.Tick, AddressOf Timer_Tick
        timer.Start()
    End Sub

	Private Sub Timer_Tick(sender As Object, e As EventArgs)
	Dim items = New List(Of TestDataItem)(Me)
	If items.Count > 0 Then
		Dim itemIndex = rnd.[Next](items.Count)
		Dim modItem = items(itemIndex)
		' Adds a random amount from 0 to 9 to one uniformly chosen item; the item's own setter
		' decides whether the new total is kept.
		modItem.Value += rnd.Next(10)
		If modItem.CeilingReached Then
			Me.Remove(modItem)
		End If
	End If
	End Sub


End Class
