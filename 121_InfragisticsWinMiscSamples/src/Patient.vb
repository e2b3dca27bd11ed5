''' <summary>
''' This class represents a Patient entity
''' </summary>
Public Class Patient
    Inherits Person

#Region " Member Variables "

    Private _address As String = String.Empty
    Private _city As String = String.Empty
    Private _state As String = String.Empty
    Private _zip As String = String.Empty
    ''' <summary>
    ''' Starts at DateTime.MinValue, but the constructor always overwrites it with the given date.
    ''' </summary>
    Private _dateOfBirth As DateTime = DateTime.MinValue

#End Region ' Member Variables

#Region " Constructor "

    ''' <summary>
    ''' Title, name and gender go to Person, which needs the name to split into exactly three words,
    ''' such as "Ann B. Cole", and throws NotSupportedException otherwise; address fields and birth
    ''' date are stored as given without checks.
    ''' </summary>
    Public Sub New(ByVal title As Title, ByVal name As String, ByVal address As String, ByVal city As String, ByVal state As String, ByVal zip As String, ByVal dateOfBirth As DateTime, ByVal gender As Gender)
        MyBase.New(title, name, gender)

        Me._address = address
        Me._city = city
        Me._state = state
        Me._zip = zip
        Me._dateOfBirth = dateOfBirth
    End Sub

#End Region ' Constructor

#Region " Properties "

    ''' <summary>
    ''' Each property here is read-only, so values stay as passed to the constructor.
    ''' </summary>
    Public ReadOnly Property Address() As String
        Get
            Return Me._address
        End Get
    End Property

    Public ReadOnly Property City() As String
        Get
            Return Me._city
        End Get
    End Property

    Public ReadOnly Property State() As String
        Get
            Return Me._state
        End Get
    End Property

    Public ReadOnly Property Zip() As String
        Get
            Return Me._zip
        End Get
    End Property

    Public ReadOnly Property DateOfBirth() As DateTime
        Get
            Return Me._dateOfBirth
        End Get
    End Property

#End Region ' Properties

End Class
