' Supplies a list of ten labelled numbers for binding. The collection reports adds and removals,
' and each item reports edits to Label or Value through one helper that fires both of its
' PropertyChanged events.
Option Strict On
Option Explicit On

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Public Class TestData
	Inherits ObservableCollection(Of TestDataItem)

	Public Sub New()
		MyBase.New()

		' Labels echo their values; negatives and the repeated 5 and 2 stay in listed order.
		Me.Add(New TestDataItem With {.Label = "4", .Value = 4})
		Me.Add(New TestDataItem With {.Label = "5", .Value = 5})
		Me.Add(New TestDataItem With {.Label = "2", .Value = 2})
		Me.Add(New TestDataItem With {.Label = "7", .Value = 7})
		Me.Add(New TestDataItem With {.Label = "-1", .Value = -1})
		Me.Add(New TestDataItem With {.Label = "3", .Value = 3})
		Me.Add(New TestDataItem With {.Label = "-2", .Value = -2})
		Me.Add(New TestDataItem With {.Label = "5", .Value = 5})
		Me.Add(New TestDataItem With {.Label = "2", .Value = 2})
		Me.Add(New TestDataItem With {.Label = "6", .Value = 6})

	End Sub

End Class

Public Class TestDataItem
	Implements INotifyPropertyChanged

	Private _label As String
	''' <summary>
	''' Nullable, so an item may carry no value at all.
	''' </summary>
	Private _value As Double?

	Public Property Label() As String
		Get
			Return _label
		End Get
		Set(value As String)
			_label = value
			RaisePropertyChanged("Label")
		End Set
	End Property

	Public Property Value() As Double?
		Get
			Return _value
		End Get
		Set(value As Double?)
			_value = value
			RaisePropertyChanged("Value")
		End Set
	End Property

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler

	Private Event INotifyPropertyChanged_PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Runs on every set, even when the new value equals the old one.
	''' </summary>
	Private Sub RaisePropertyChanged(ByVal propertyName As String)
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		' Listeners going through the INotifyPropertyChanged interface attach to this private
		' event, not the public one.
		RaiseEvent INotifyPropertyChanged_PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub

End Class
