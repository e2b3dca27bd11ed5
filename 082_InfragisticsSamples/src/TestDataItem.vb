' Holds one labeled integer kept below a ceiling, and raises PropertyChanged so bound listeners
' see each stored change.
Option Strict On
Imports System.ComponentModel

Public Class TestDataItem
	Implements INotifyPropertyChanged
    Private _value As Integer
    Private _ceiling As Integer
    Public Sub New(ByVal label As String, ByVal valueCeiling As Integer, Optional ByVal val As Integer = 0)
        Me.Label = label
        ' The ceiling is assigned before Value because the setter compares against it; a start
        ' value at or above the ceiling is ignored, leaving 0 and raising no event.
        Me._ceiling = valueCeiling
        Me.Value = val
    End Sub
    Private m_Label As String
    Public Property Label() As String
        Get
            Return m_Label
        End Get
        Set
            m_Label = Value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set
            ' Values at or above the ceiling are silently discarded. For example, with ceiling
            ' 3000 and a current value of 2995, assigning 3002 keeps 2995 and raises nothing.
            If Value < _ceiling Then
                _value = Math.Min(Value, _ceiling)
                Me.OnPropertyChanged("Value")
            End If
        End Set
    End Property

    Friend ReadOnly Property CeilingReached() As Boolean
        Get
            Return Value >= _ceiling
        End Get
    End Property
#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Private Sub OnPropertyChanged(ByVal propName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propName))
    End Sub
#End Region
End Class
