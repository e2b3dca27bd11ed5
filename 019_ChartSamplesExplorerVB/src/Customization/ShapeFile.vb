' Reads polygon map data from XML into a ShapeFile that holds named PolygonShape objects, each a
' list of integer points, and works out cached bounding rectangles for each shape and for the
' whole set. ShapeFile's default property looks shapes up by name, passing the call to
' PolygonShapeCollection's linear name search. Separately, USMapLabelRenderer builds chart label
' text from a DataTable row chosen by the index the chart passes in its context Hashtable. Both
' Bounds properties are computed on first read and then kept, so shapes and points must be in
' place before either is read.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports Infragistics.UltraChart.Resources

Namespace Customization

    ''' <summary>
    ''' -------------------------------------------------------------------------------------
    ''' USMapLabelRenderer (RenderBase_IRenderLabel)
    ''' -------------------------------------------------------------------------------------
    ''' </summary>
    ''' <remarks>
    ''' USMapLabelRenderer class implements the RenderLabel, and shows the label inside the US Map
    ''' </remarks>
    Public Class USMapLabelRenderer : Implements IRenderLabel
        ''' <summary>
        ''' Holds the information for each state
        ''' </summary>
        Private _InformationPerState As DataTable

        ''' <summary>
        ''' -------------------------------------------------------------------------------------
        ''' USMapLabelRenderer (RenderBase_IRenderLabel.USMapLabelRenderer)
        ''' -------------------------------------------------------------------------------------
        ''' </summary>
        ''' <remarks>
        ''' New instance of RenderBase_IRenderLabel.USMapLabelRenderer.
        ''' </remarks>
        ''' <param name="info">Holds the information for each state.</param>
        Public Sub New(ByVal info As DataTable)
            ' ToString reads column 0 as the label name and column 1 as a numeric value from this
            ' table on every call.
            _InformationPerState = info
        End Sub

        ''' <summary>
        ''' -------------------------------------------------------------------------------------
        ''' ToString
        ''' -------------------------------------------------------------------------------------
        ''' </summary>
        ''' <remarks>
        ''' Returns the String to display
        ''' </remarks>
        ''' <returns>String</returns>
        Public Function ToString(ByVal Context As System.Collections.Hashtable) As String Implements Infragistics.UltraChart.Resources.IRenderLabel.ToString

            'This handles the Label Rendering

            Dim ii As Integer
            ' DATA_ROW is used when the context carries it and ITEM_NUMBER otherwise, so the row
            ' index is whichever key the chart supplied.
            If Not Context("DATA_ROW") Is Nothing Then
                ii = CType(Context("DATA_ROW"), Integer)
            Else
                ii = CType(Context("ITEM_NUMBER"), Integer)
            End If

            ' Example: a row ("A", 1234.56) gives "A: ", then the Expense resource string, "=" and
            ' "1234.6", because the format "0.0" rounds to one decimal place. The index must lie
            ' within the table's rows.
            Return _InformationPerState.Rows(ii).Item(0) + ": " + My.Resources.Resources.Expense + "=" + Convert.ToDouble(_InformationPerState.Rows(ii).Item(1)).ToString("0.0")
        End Function
    End Class

    ''' <summary>
    ''' Typed wrapper over CollectionBase's untyped list that holds the vertices of one polygon;
    ''' XmlSerializer fills it through Add when loading.
    ''' </summary>
    Public Class PointCollection
        Inherits System.Collections.CollectionBase

        Public Overridable Function Add(ByVal point As System.Drawing.Point) As Integer
            Return Me.List.Add(point)
        End Function

        Default Public Overridable Property Item(ByVal index As Integer) As System.Drawing.Point
            Get
                Dim y As Object = Me.List(index)
                ' Point is a structure, so Return Nothing here yields a default Point at (0,0)
                ' rather than a null reference.
                If y Is Nothing Then
                    Return Nothing
                Else
                    Return CType(y, System.Drawing.Point)
                End If
            End Get
            Set(ByVal Value As System.Drawing.Point)
                Me.List(index) = Value
            End Set
        End Property

        Public Overridable Function ToArray() As System.Drawing.Point()
            ' The upper bound Count - 1 makes the array exactly Count long, and an empty
            ' collection gives a zero-length array.
            Dim arr(Me.Count - 1) As System.Drawing.Point
            Dim i As Integer
            For i = 0 To Me.Count - 1
                ' Each element is copied through the typed indexer, so it is unboxed to a Point.
                arr(i) = Me.Item(i)
            Next

            Return arr
        End Function

    End Class

    ''' <summary>
    ''' One named polygon: XmlSerializer writes Name as an XML attribute and Points as child
    ''' elements.
    ''' </summary>
    Public Class PolygonShape
        Private _Name As String
        <XmlAttribute()> _
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(ByVal Value As String)
                _Name = Value
            End Set
        End Property

        ''' <summary>
        ''' The collection is created with the object and the property is read-only, so
        ''' deserialization adds points to this existing instance instead of assigning a new one.
        ''' </summary>
        Private _Points As New PointCollection
        Public ReadOnly Property Points() As PointCollection
            Get
                Return _Points
            End Get
        End Property

        ''' <summary>
        ''' Cache flag for Bounds. Nothing in the class clears it, so points added after the first
        ''' read do not change the result.
        ''' </summary>
        Private BoundsUptoDate As Boolean = False
        Private _Bounds As Rectangle
        Public ReadOnly Property Bounds() As Rectangle
            Get
                If Not BoundsUptoDate Then
                    Dim p As System.Drawing.Point

                    ' The seeds start at the opposite extremes so that the first point sets all
                    ' four edges.
                    Dim l As Integer = Integer.MaxValue
                    Dim t As Integer = Integer.MaxValue
                    Dim r As Integer = Integer.MinValue
                    Dim b As Integer = Integer.MinValue
                    For Each p In _Points
                        If p.X < l Then l = p.X
                        If p.X > r Then r = p.X
                        If p.Y < t Then t = p.Y
                        If p.Y > b Then b = p.Y
                    Next

                    ' Example: points (2,5), (8,1) and (4,9) give left 2, right 8, top 1 and
                    ' bottom 9, so the rectangle sits at (2,1) with width 6 and height 8.
                    _Bounds = New Rectangle(l, t, r - l, b - t)
                    BoundsUptoDate = True
                End If
                Return _Bounds

            End Get
        End Property

    End Class

    Public Class PolygonShapeCollection
        Inherits System.Collections.CollectionBase

        ''' <summary>
        ''' Returns the polygon shape with the specified id. If no shapes with the specifed ID exist, then Nothing is returned.
        ''' </summary>
        Public Default Overloads Property Item(ByVal id As String) As PolygonShape
            Get
                ' Returns the first shape whose Name matches, or Nothing when none does.
                Return SearchForId(id)
            End Get
            Set(ByVal Value As PolygonShape)
                ' Look for the Id
                Dim p As PolygonShape = SearchForId(id)
                ' Setting by name appends the value when no shape has that name and otherwise
                ' replaces the first match in place, so this setter never adds a second shape
                ' under an existing name.
                If p Is Nothing Then
                    Me.Add(Value)
                Else
                    ' IndexOf returns an Integer, which routes this assignment to the index
                    ' overload below.
                    Item(IndexOf(p)) = Value
                End If
            End Set
        End Property

        Private Function SearchForId(ByVal id As String) As PolygonShape
            Dim s As PolygonShape
            For Each s In Me
                ' String.Equals is an ordinal, case-sensitive comparison, and the scan is linear
                ' in the number of shapes. It reads Name on each shape, so every stored shape
                ' needs a Name.
                If s.Name.Equals(id) Then
                    Return s
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' PolygonShapeCollection.Item(Int32)
        ''' </summary>
        Public Default Overloads Property Item(ByVal index As Integer) As PolygonShape
            Get
                Return CType(Me.List(index), PolygonShape)
            End Get
            Set(ByVal Value As PolygonShape)
                Me.List(index) = Value

            End Set
        End Property

        ''' <summary>
        ''' PolygonShapeCollection.Add
        ''' </summary>
        Public Overloads Function Add(ByVal value As PolygonShape) As Integer

            ' These typed overloads pass straight to the underlying list; XmlSerializer uses Add
            ' and the Integer indexer when reading and writing this collection.
            Return Me.List.Add(value)
        End Function

        ''' <summary>
        ''' PolygonShapeCollection.IndexOf
        ''' </summary>
        Public Overloads Function IndexOf(ByVal value As PolygonShape) As Integer
            Return Me.List.IndexOf(value)
        End Function

        ''' <summary>
        ''' PolygonShapeCollection.Insert
        ''' </summary>
        Public Overloads Sub Insert(ByVal index As Integer, ByVal value As PolygonShape)
            Me.List.Insert(index, value)

        End Sub

        ''' <summary>
        ''' PolygonShapeCollection.Remove
        ''' </summary>
        Public Overloads Sub Remove(ByVal value As PolygonShape)
            Me.List.Remove(value)

        End Sub

        ''' <summary>
        ''' PolygonShapeCollection.Contains
        ''' </summary>
        Public Overloads Function Contains(ByVal value As PolygonShape) As Boolean
            Return Me.List.Contains(value)

        End Function

    End Class

    ''' <summary>
    ''' Root of the XML document. Bounds is read-only and Item is indexed, so Shapes is the only
    ''' content that is serialized.
    ''' </summary>
    Public Class ShapeFile
        Private _Shapes As New PolygonShapeCollection
        Public ReadOnly Property Shapes() As PolygonShapeCollection
            Get
                Return _Shapes
            End Get
        End Property

        ''' <summary>
        ''' LoadMapData
        ''' </summary>
        Public Shared Function Load(ByVal filename As String) As ShapeFile
            Dim s As New XmlSerializer(GetType(ShapeFile))
            Dim f As ShapeFile = Nothing

            ' read the file
            Dim r As New StreamReader(filename)
            ' The reader is closed in Finally, so the file is released even when deserialization
            ' throws. The call goes to the TextReader overload below.
            Try
                ' Deserialize it
                f = CType(Load(r), ShapeFile)
            Finally
                ' close the reader
                r.Close()
            End Try

            ' Return it
            Return f

        End Function

        ''' <summary>
        ''' This overload leaves the reader open, so closing it is up to the caller.
        ''' </summary>
        Public Shared Function Load(ByVal reader As TextReader) As ShapeFile
            ' Construct an instance of the xml serializer
            Dim s As New XmlSerializer(GetType(ShapeFile))

            ' Deserialize it
            Return CType(s.Deserialize(reader), ShapeFile)
        End Function

        Public Sub Save(ByVal filename As String)
            Dim w As New StreamWriter(filename)
            Dim s As New XmlSerializer(GetType(ShapeFile))
            ' StreamWriter(filename) overwrites any existing file, so the whole object graph
            ' replaces its contents.
            s.Serialize(w, Me)
            ' Close the writer
            w.Close()
        End Sub

        Private BoundsUptoDate As Boolean = False
        Private _Bounds As Rectangle
        ''' <summary>
        ''' Primary bounds for the whole map
        ''' </summary>
        Public ReadOnly Property Bounds() As Rectangle
            Get
                ' Like the per-shape cache, this value is computed once and not cleared by later
                ' changes to Shapes.
                If Not BoundsUptoDate Then
                    'reset the bounds
                    Dim l As Integer = Integer.MaxValue
                    Dim t As Integer = Integer.MaxValue
                    Dim r As Integer = Integer.MinValue
                    Dim b As Integer = Integer.MinValue
                    Dim s As PolygonShape
                    For Each s In Shapes
                        ' Each shape's own cached Bounds supplies the left and top edges, and
                        ' Right and Bottom (X+Width, Y+Height) supply the far edges.
                        If s.Bounds.X < l Then l = s.Bounds.X
                        If s.Bounds.Right > r Then r = s.Bounds.Right
                        If s.Bounds.Y < t Then t = s.Bounds.Y
                        If s.Bounds.Bottom > b Then b = s.Bounds.Bottom
                    Next
                    ' Example: shapes at (0,0,10,5) and (5,2,10,10) give left 0, top 0, right
                    ' max(10,15)=15 and bottom max(5,12)=12, so the map bounds are (0,0,15,12).
                    _Bounds = New Rectangle(l, t, r - l, b - t)
                    BoundsUptoDate = True
                End If
                Return _Bounds

            End Get
        End Property

        ''' <summary>
        ''' ShapeFile-this
        ''' </summary>
        Public Default Property Item(ByVal id As String) As PolygonShape
            Get
                ' Forwards to the collection's name overload, which on set keeps its
                ' find-or-append behavior.
                Return _Shapes(id)
            End Get
            Set(ByVal Value As PolygonShape)
                _Shapes(id) = Value
            End Set
        End Property

    End Class

End Namespace
