''' <summary>
''' Supplies the fixed rows the grid binds to. TestData is a List(Of TestDataItem) that fills itself
''' with five TestDataItem rows in its constructor. The grid reads each public property of
''' TestDataItem as a column, so renaming Computer would break the column lookup in MainForm.
''' TestDataItem itself only stores values in private fields through get/set pairs.
''' </summary>
Public Class TestData
    Inherits List(Of TestDataItem)

    Public Sub New()
        ' Each Computer string here must match a value list item, or the drop-down cannot show it
        ' as a list entry.
        Me.Add(New TestDataItem With {.Computer = "IBM", .Processor = "Intel i7", .HardDrive = "1 TB", .Memory = "8 GB", .Price = 1400})
        Me.Add(New TestDataItem With {.Computer = "SONY", .Processor = "Intel i5", .HardDrive = "750 GB", .Memory = "6 GB", .Price = 1250})
        Me.Add(New TestDataItem With {.Computer = "Apple", .Processor = "Intel i5", .HardDrive = "500 GB", .Memory = "4 GB", .Price = 1199})
        Me.Add(New TestDataItem With {.Computer = "DELL", .Processor = "Intel i3", .HardDrive = "500 GB", .Memory = "6 GB", .Price = 999})
        Me.Add(New TestDataItem With {.Computer = "Toshiba", .Processor = "Intel i7", .HardDrive = "1 TB", .Memory = "8 GB", .Price = 1050})
    End Sub


End Class

Public Class TestDataItem

    Private m_Computer As String
    Private m_Processor As String
    Private m_HardDrive As String
    Private m_Memory As String
    ''' <summary>
    ''' Price is the only numeric field, so it can export as a number; the other specs stay text
    ''' such as "1 TB".
    ''' </summary>
    Private m_Price As Double

    Public Property Computer() As String
        Get
            Return m_Computer
        End Get
        Set(ByVal Value As String)
            m_Computer = Value
        End Set
    End Property

    Public Property Processor() As String
        Get
            Return m_Processor
        End Get
        Set(ByVal Value As String)
            m_Processor = Value
        End Set
    End Property

    Public Property HardDrive() As String
        Get
            Return m_HardDrive
        End Get
        Set(ByVal Value As String)
            m_HardDrive = Value
        End Set
    End Property

    Public Property Memory() As String
        Get
            Return m_Memory
        End Get
        Set(ByVal Value As String)
            m_Memory = Value
        End Set
    End Property

    Public Property Price() As Double
        Get
            Return m_Price
        End Get
        Set(ByVal Value As Double)
            m_Price = Value
        End Set
    End Property

End Class
