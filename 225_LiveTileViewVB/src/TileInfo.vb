''' <summary>
''' Holds four strings for one tile (an image name, a header and two lines of text), set together by
''' the constructor and each readable and replaceable later through a property backed by its own
''' private field.
''' </summary>
Public Class TileInfo

    ''' <summary>
    ''' Assigns each argument through its property setter; nothing is checked, so Nothing or empty
    ''' strings are stored unchanged.
    ''' </summary>
    Public Sub New(imageName__1 As String, headerText__2 As String, tileText1__3 As String, tileText2__4 As String)
        ImageName = imageName__1
        HeaderText = headerText__2
        TileText1 = tileText1__3
        TileText2 = tileText2__4
    End Sub

    Private m_ImageName As String
    Public Property ImageName() As String
        Get
            Return m_ImageName
        End Get
        Set(value As String)
            m_ImageName = value
        End Set
    End Property

    Private m_HeaderText As String
    Public Property HeaderText() As String
        Get
            Return m_HeaderText
        End Get
        Set(value As String)
            m_HeaderText = value
        End Set
    End Property

    Private m_TileText1 As String
    Public Property TileText1() As String
        Get
            Return m_TileText1
        End Get
        Set(value As String)
            m_TileText1 = value
        End Set
    End Property

    Private m_TileText2 As String
    Public Property TileText2() As String
        Get
            Return m_TileText2
        End Get
        Set(value As String)
            m_TileText2 = value
        End Set
    End Property
End Class
