' Holds a person's first name, middle initial, last name, title and gender, all set once in the
' constructor and then exposed read-only. ToString, FullName and FormalName build display strings
' from those parts.
#Region " Imports "


#End Region

''' <summary>
''' Base data class from which specific person instances are derived
''' </summary>
Public Class Person

#Region " Member Variables "

    Private _firstName As String = String.Empty
    Private _lastName As String = String.Empty
    Private _middleInitial As String = String.Empty
    Private _title As String = CStr(0)
    Private _gender As Gender = Gender.Male

#End Region

#Region " Constructor "

    Public Sub New(ByVal title As Title, ByVal name As String, ByVal gender As Gender)
        ' Splitting on spaces with RemoveEmptyEntries means doubled spaces add no empty parts, so
        ' "John  Q. Public" still yields three words.
        Dim names() As String = name.Split(" ".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

        If names.Length = 3 Then
            Me._firstName = names(0)
            ' Periods are removed so "Q." is stored as "Q"; ToString adds its own period back.
            Me._middleInitial = names(1).Replace(".", String.Empty)
            Me._lastName = names(2)
            Me._title = title
            Me._gender = gender
        Else
            ' Any other word count, such as a two-word name, is rejected.
            Throw New NotSupportedException()
        End If
    End Sub

#End Region ' Constructor


#Region " Properties "

    Public ReadOnly Property FirstName() As String
        Get
            Return Me._firstName
        End Get
    End Property

    Public ReadOnly Property MiddleInitial() As String
        Get
            Return Me._middleInitial
        End Get
    End Property

    Public ReadOnly Property LastName() As String
        Get
            Return Me._lastName
        End Get
    End Property

    Public ReadOnly Property Title() As Title
        Get
            Return Me._title
        End Get
    End Property

    Public ReadOnly Property Gender() As Gender
        Get
            Return Me._gender
        End Get
    End Property

    Public ReadOnly Property FullName() As String
        Get
            Return Me.ToString()
        End Get
    End Property

    Public ReadOnly Property FormalName() As String
        Get
            Return String.Format("{0}. {1}", Me.Title, Me.LastName)
        End Get
    End Property

#End Region ' Properties

#Region " Methods / Functions "

    Public Overrides Function ToString() As String
        ' For title Dr and name "John Q. Public" this gives "Dr. John Q. Public"; FullName returns
        ' the same text.
        Return String.Format("{0}. {1} {2}. {3}", Me.Title, Me.FirstName, Me.MiddleInitial, Me.LastName)
    End Function

#End Region ' Methods

End Class
