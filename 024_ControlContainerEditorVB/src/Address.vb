' Holds a postal address as four strings and tells listeners when any of them changes, so bound
' views can refresh. Each property setter compares the stored and incoming strings and only when
' they differ stores the new value and raises PropertyChanged with that property's name. The
' constructor writes the fields directly, so creating an address raises no events.
Imports System.ComponentModel

Public Class Address
    Implements INotifyPropertyChanged
    Public Sub New(ByVal streetAddress As String, ByVal city As String, ByVal state As String, ByVal zip As String)
        m_streetAddress = streetAddress
        m_city = city
        m_state = state
        m_zip = zip
    End Sub

    Private m_streetAddress As String
    Public Property StreetAddress() As String
        Get
            Return m_streetAddress
        End Get
        Set
            ' The comparison is case-sensitive, so changing "main st" to "Main St" counts as a
            ' change and fires the event. A null compares below any string, so replacing null with
            ' an empty string also fires.
            If String.Compare(m_streetAddress, Value, False) <> 0 Then
                m_streetAddress = Value
                ' The name passed here must match the property name exactly, or a binding
                ' listening for "StreetAddress" will not refresh.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("StreetAddress"))
            End If
        End Set
    End Property

    Private m_city As String
    Public Property City() As String
        Get
            Return m_city
        End Get
        Set
            If String.Compare(m_city, Value, False) <> 0 Then
                m_city = Value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("City"))
            End If
        End Set
    End Property

    Private m_state As String
    Public Property State() As String
        Get
            Return m_state
        End Get
        Set
            If String.Compare(m_state, Value, False) <> 0 Then
                m_state = Value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("State"))
            End If
        End Set
    End Property

    Private m_zip As String
    Public Property Zip() As String
        Get
            Return m_zip
        End Get
        Set
            If String.Compare(m_zip, Value, False) <> 0 Then
                m_zip = Value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Zip"))
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised only from the setters, after the field has been updated, so handlers reading the
    ''' property see the new value.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
End Class
