' Holds one sport record as read-write properties, each a plain wrapper over its own private field
' with no validation or change notification.
Option Strict On
Imports System.ComponentModel

Public Class SportsData
    Private m_Nation As String
    Private m_City As String
    Private m_Sport As String
    Private m_Budget As Double
    Private m_Players As Integer
    Private m_Date As DateTime

    ''' <summary>
    ''' Until set, strings are Nothing, numbers zero and the date DateTime.MinValue.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Category groups properties under a heading in metadata-driven tools such as a property grid.
    ''' </summary>
    <Category("Location")> _
    Public Property Nation() As String
        Get
            Return Me.m_Nation
        End Get
        Set(ByVal value As String)
            Me.m_Nation = value
        End Set
    End Property

    <Category("Location")> _
    Public Property City() As String
        Get
            Return Me.m_City
        End Get
        Set(ByVal value As String)
            Me.m_City = value
        End Set
    End Property

    <Category("Sport")> _
    Public Property Sport() As String
        Get
            Return Me.m_Sport
        End Get
        Set(ByVal value As String)
            Me.m_Sport = value
        End Set
    End Property

    ''' <summary>
    ''' Setters store any value, including a negative budget or player count.
    ''' </summary>
    <Category("Metrics")> _
    Public Property Budget() As Double
        Get
            Return Me.m_Budget
        End Get
        Set(ByVal value As Double)
            Me.m_Budget = value
        End Set
    End Property

    <Category("Metrics")> _
    Public Property Players() As Integer
        Get
            Return Me.m_Players
        End Get
        Set(ByVal value As Integer)
            Me.m_Players = value
        End Set
    End Property

    ''' <summary>
    ''' Brackets let the keyword Date serve as the property name.
    ''' </summary>
    <Category("Calendar")> _
    Public Property [Date]() As DateTime
        Get
            Return Me.m_Date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Date = value
        End Set
    End Property
End Class
