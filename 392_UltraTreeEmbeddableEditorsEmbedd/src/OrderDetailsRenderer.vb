Imports System.IO
Imports Infragistics.Win

''' <summary>
''' An editor which only renders the order detail rows of an order
''' as a small table with headers.
''' </summary>
Public Class OrderDetailsRenderer
    Inherits Infragistics.Win.EmbeddableEditorBase

    ' The height of each row in the order details table.
    Public Const ROW_HEIGHT As Integer = 20

    'Member variables for the datasets

    'Products data set
    Private productsDS As Data.DataSet = Nothing

    ''' <summary>
    ''' Creates the instance of the OrderDetailsRenderer
    ''' </summary>
    ''' <param name="defaultOwner">The owner providing this editor.</param>
    Public Sub New(ByVal defaultOwner As Infragistics.Win.EmbeddableEditorOwnerBase)
        MyBase.New(defaultOwner)
    End Sub

    ''' <summary>
    ''' Display-only: the editor never takes focus, edits no type, and accepts no keys. It only
    ''' renders.
    ''' </summary>
    Public Overrides ReadOnly Property Focused() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property CanFocus() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property IsValid() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' There is no value; the table's data comes from the owner's extended info instead.
    ''' </summary>
    Public Overrides Property Value() As Object
        Get
            Return Nothing
        End Get

        Set(ByVal value As Object)
            ' no value, so this should do nothing.
        End Set
    End Property

    Public Overrides ReadOnly Property CurrentEditText() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Indicates whether the editor can process this type as an Editor.
    ''' </summary>
    ''' <param name="type">The <see cref="System.Type"/> for which an appropriate Editor is being requested.</param>
    Public Overrides Function CanEditType(ByVal type As System.Type) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Indicates whether the editor can provide an Element to render this type.
    ''' </summary>
    ''' <param name="type">The <see cref="System.Type"/> for which an appropriate Renderer is being requested.</param>
    Public Overrides Function CanRenderType(ByVal type As System.Type) As Boolean
        ' Accepts every type for rendering, so it can sit on any node whatever its data type.
        Return True
    End Function

    Public Overrides Function Focus() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Gets or creates an <see cref="OrderDetailsRendererUIElement"/> which represents this editor.
    ''' </summary>
    Public Overrides Function GetEmbeddableElement(ByVal parentElement As Infragistics.Win.UIElement, _
                            ByVal owner As Infragistics.Win.EmbeddableEditorOwnerBase, _
                            ByVal ownerContext As Object, _
                            ByVal includeEditElements As Boolean, _
                            ByVal reserveSpaceForEditElements As Boolean, _
                            ByVal drawOuterBorders As Boolean, _
                            ByVal isToolTip As Boolean, _
                            ByVal previousElement As Infragistics.Win.EmbeddableUIElementBase) As Infragistics.Win.EmbeddableUIElementBase

        ' If a previous element is provided, we can reuse it as long as it
        ' was created by the same owner.
        If (Not previousElement Is Nothing AndAlso _
            owner Is previousElement.Owner AndAlso _
            ownerContext Is previousElement.OwnerContext) Then
            ' Reuse requires the very same owner and context objects (reference equality).
            ' Otherwise a new element is built.
            Return previousElement
        Else
            ' Otherwise, return a new element. When this element
            ' is able to be reused, it will be provided to this method
            ' as previousElement parameter.
            Return New OrderDetailsRendererUIElement(parentElement, owner, Me, ownerContext)
        End If
    End Function

    ''' <summary>
    ''' This is called when determining how much space to allocate for
    ''' our area on the screen.
    ''' </summary>
    Protected Overrides Overloads Function GetSize(ByRef sizeInfo As Infragistics.Win.EmbeddableEditorBase.EditorSizeInfo) As System.Drawing.Size
        ' Here we compute the width and height of the order details area.  The owner provides
        ' the data rows associated with this entry as extended info.
        Dim height As Integer
        Dim o As Object = Nothing
        Dim extendedNodeInfo As System.Data.DataRow() = Nothing

        ' With no extended info, or with info that is not a DataRow array, the element takes
        ' no space.
        If (Not sizeInfo.Owner.GetExtendedInfo(sizeInfo.OwnerContext, o)) Then
            Return New Size(0, 0)
        End If
        extendedNodeInfo = CType(o, DataRow())
        If (extendedNodeInfo Is Nothing) Then
            Return New Size(0, 0)
        End If

        ' The height of this element is determined by the header and the number of data rows (order details).
        ' First, add the number of line items times the height of each row.
        height = (extendedNodeInfo.GetLength(0) * ROW_HEIGHT)

        ' This is necessary because the first row contains the headers "Product", "Unit Price", "Quantity", "Discount".
        height = height + ROW_HEIGHT

        ' Add a small gap at the bottom. The width is fixed at 500.
        height += 4

        ' Example: 3 line items give 3 * 20 + 20 + 4 = 84, so the area is 500 by 84. The
        ' columns laid out in PositionChildElements span 200 + 1 + 100 + 1 + 100 + 1 + 95 =
        ' 498, which fits within that width.
        Return New Size(500, height)
    End Function

    Public Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
        Return False
    End Function

    Public Overrides Function Clone(ByVal DefaultOwner As Infragistics.Win.EmbeddableEditorOwnerBase) As Infragistics.Win.EmbeddableEditorBase
        Return Nothing
    End Function

    ''' <summary>
    ''' Must match the type GetEmbeddableElement creates.
    ''' </summary>
    Public Overrides Function GetEmbeddableElementType() As System.Type
        Return GetType(OrderDetailsRendererUIElement)
    End Function

    ''' <summary>
    ''' Cached per renderer instance, not shared between renderers.
    ''' </summary>
    Private ReadOnly Property ProductsDataSet() As System.Data.DataSet
        Get
            If (productsDS Is Nothing) Then

                ' Create the dataset since it hasn't been done yet
                Dim ds As New Data.DataSet()

                ' The data files are found in the parent of the startup directory
                Dim root As DirectoryInfo = Directory.GetParent(Application.StartupPath)

                ' Next, open up the Products XML information and read in the information to the
                ' Products dataset.  The xml file provides all of the schema information.
                Using fileStream As New FileStream(root.FullName + "\Products.Xml", FileMode.Open, FileAccess.Read)
                    ds.ReadXml(fileStream)
                End Using
                productsDS = ds
            End If
            Return productsDS
        End Get
    End Property

    Public Function GetProductNameFromID(ByVal productID As Integer) As String
        Dim filterExpression As String = "ProductID = '" & productID.ToString() & "'"

        Dim productNames As System.Data.DataRow() = ProductsDataSet.Tables("Products").Select(filterExpression)
        ' Only the first match is used. No match gives an empty string, which shows as a blank
        ' product cell.
        If productNames.GetLength(0) > 0 Then
            Return productNames(0).Item("ProductName").ToString()
        End If
        ' Return empty string if product is not found.
        Return String.Empty
    End Function

    ''' <summary>
    ''' Uses the owner's format string and provider when given. With no format string it falls
    ''' back to "c" or "p" under the current culture. Text that fails to convert, and any format
    ''' type other than Currency or Percent, comes back as rawData unchanged.
    ''' </summary>
    Public Function FormatValue(ByVal owner As Infragistics.Win.EmbeddableEditorOwnerBase, _
        ByVal ownerContext As Object, _
        ByVal formatType As FormatType, _
        ByVal rawData As String) As String

        Dim formatProvider As IFormatProvider = Nothing
        Dim formatString As String = Nothing
        ' First, find out the format string that was provided by the owner    
        If Not owner Is Nothing Then
            owner.GetFormatInfo(ownerContext, formatString, formatProvider)
        End If

        'handle exceptions
        Try

            Select Case formatType
                Case FormatType.Currency
                    ' rawData comes from DataRow.ToString and is parsed with the owner's
                    ' provider. A null provider means the current culture.
                    Dim decimalData As Decimal = Convert.ToDecimal(rawData, formatProvider)
                    If Not formatString Is Nothing Then
                        Return decimalData.ToString(formatString, formatProvider)
                    Else
                        Return decimalData.ToString("c")
                    End If

                Case FormatType.Percent
                    Dim decimalData As Double = Convert.ToDouble(rawData, formatProvider)
                    If Not formatString Is Nothing Then
                        Return decimalData.ToString(formatString, formatProvider)
                    Else
                        ' "p" scales by 100, so a discount of 0.15 shows as 15 percent in the
                        ' culture's percent format.
                        Return decimalData.ToString("p")
                    End If
            End Select
        Catch
        End Try

        Return rawData
    End Function
End Class

''' <summary>
''' Lays out and draws the line-item table: a 20-pixel header row, then one 20-pixel row per
''' DataRow.
''' </summary>
Public Class OrderDetailsRendererUIElement
    Inherits Infragistics.Win.EmbeddableUIElementBase

    ''' <summary>
    ''' Creates an instance of the OrderDetailsRendererUIElement
    ''' </summary>
    ''' <param name="parentElement">The containing element.</param>
    Public Sub New(ByVal parentElement As Infragistics.Win.UIElement, _
                ByVal owner As Infragistics.Win.EmbeddableEditorOwnerBase, _
                    ByVal editor As Infragistics.Win.EmbeddableEditorBase, _
                    ByVal ownerContext As Object)
        MyBase.New(parentElement, owner, editor, ownerContext, True, True, True, False)
    End Sub


    ''' <summary>
    ''' Creates and positions the header and text child elements
    ''' based on the current order detail rows.
    ''' </summary>
    Protected Overrides Sub PositionChildElements()

        Dim usableArea As System.Drawing.Rectangle = RectInsideBorders
        Dim renderer As OrderDetailsRenderer = CType(Me.Editor, OrderDetailsRenderer)

        ' Keep the existing children so that they can be reused.
        Dim origChildElements As UIElementsCollection = Me.ChildElements

        ' Set the child elements collection to null so
        ' that a new collection is created when children are added.
        Me.childElementsCollection = Nothing

        ' To render this element, we need the data rows that can only be provided
        ' by the owner.
        Dim extendedInfo As System.Data.DataRow() = Nothing
        Dim tag As Object = Nothing

        ' Unlike GetSize, which falls back to an empty size, layout throws when the rows are
        ' missing.
        If Not Me.Owner.GetExtendedInfo(Me.OwnerContext, tag) Then
            Throw New Exception("GetExtendedInfo did not return the required information.")
        End If

        extendedInfo = CType(tag, DataRow())

        If extendedInfo Is Nothing Then
            Throw New Exception("GetExtendedInfo returned invalid information.")
        End If

        ' Passing True to ExtractExistingElement takes each element out of the old collection,
        ' so no old header is reused twice. The text is reassigned, so it does not matter
        ' which one comes back.
        Dim productHeader As HeaderUIElement = GetHeaderUIElement(origChildElements, "Product")
        Dim unitPriceHeader As HeaderUIElement = GetHeaderUIElement(origChildElements, "Unit Price")
        Dim quantityHeader As HeaderUIElement = GetHeaderUIElement(origChildElements, "Quantity")
        Dim discountHeader As HeaderUIElement = GetHeaderUIElement(origChildElements, "Discount")

        ' Set the rectangles for each of the headers.
        productHeader.Rect = New System.Drawing.Rectangle(usableArea.Left, usableArea.Top, 200, 20)
        ' Each header starts one pixel right of the previous one. DrawForeground draws the
        ' column lines in those gaps, at offsets 201, 302 and 403.
        unitPriceHeader.Rect = New System.Drawing.Rectangle(productHeader.Rect.Right + 1, usableArea.Top, 100, 20)
        quantityHeader.Rect = New System.Drawing.Rectangle(unitPriceHeader.Rect.Right + 1, usableArea.Top, 100, 20)
        ' Only 95 wide, so the four columns end at offset 498, inside the 500 width from
        ' GetSize.
        discountHeader.Rect = New System.Drawing.Rectangle(quantityHeader.Rect.Right + 1, usableArea.Top, 95, 20)

        ' Add each header element to the collection
        Me.ChildElements.Add(productHeader)
        Me.ChildElements.Add(unitPriceHeader)
        Me.ChildElements.Add(quantityHeader)
        Me.ChildElements.Add(discountHeader)

        ' Now loop through each row of the extendedInfo DataRow, adding
        ' the ProductName, UnitPrice, Quantity, and Discount for each row.
        Dim currentY As Integer = productHeader.Rect.Bottom + 2        ' Start just below the headers
        Dim rowIndex As Integer
        ' With an empty array the loop does not run and only the headers show. Row n starts at
        ' Top + 22 + 20n. For 3 rows the last row ends at Top + 82, inside the height of 84.
        For rowIndex = 0 To extendedInfo.GetLength(0) - 1        ' -1 because this is used to index a base0 array
            Dim currentX As Integer = productHeader.Rect.Left + 2    ' Set the left edge of the current text element to that of the left edge of the Product column.

            ' The current X is reset for each row, inset by 2 to provide a gap.
            Dim dataRow As DataRow = extendedInfo(rowIndex)

            ' First the product name
            Dim textElement As Infragistics.Win.TextUIElement = GetTextUIElement(origChildElements, renderer.GetProductNameFromID(CInt(dataRow("ProductID").ToString())))
            ' Cell text starts at offsets 2, 202, 302 and 402. The header columns start at 0,
            ' 201, 302 and 403.
            textElement.Rect = New System.Drawing.Rectangle(currentX, currentY, 200, 20)

            ' Left justify the product name.
            textElement.TextHAlign = Infragistics.Win.HAlign.Left
            textElement.TextVAlign = Infragistics.Win.VAlign.Middle

            Me.ChildElements.Add(textElement)

            ' Next, add a text element for the unit price
            currentX = currentX + 200
            textElement = GetTextUIElement(origChildElements, renderer.FormatValue(Me.Owner, Me.OwnerContext, FormatType.Currency, dataRow("UnitPrice").ToString()))

            ' Set the right alignment of the current textElement
            textElement.Rect = New System.Drawing.Rectangle(currentX, currentY, 100, 20)
            textElement.TextHAlign = Infragistics.Win.HAlign.Right
            textElement.TextVAlign = Infragistics.Win.VAlign.Middle

            Me.ChildElements.Add(textElement)

            ' Next, add a text element for the quantity 
            currentX = currentX + 100

            ' The format of the quantity is just the data itself.
            textElement = GetTextUIElement(origChildElements, dataRow("Quantity").ToString())
            textElement.Rect = New System.Drawing.Rectangle(currentX, currentY, 100, 20)

            ' Also right justify.
            textElement.TextHAlign = Infragistics.Win.HAlign.Right
            textElement.TextVAlign = Infragistics.Win.VAlign.Middle

            Me.ChildElements.Add(textElement)

            ' Finally, add a text element for the discount
            currentX = currentX + 100

            ' Format the discount as a percent.
            textElement = GetTextUIElement(origChildElements, renderer.FormatValue(Me.Owner, Me.OwnerContext, FormatType.Percent, dataRow("Discount").ToString()))
            textElement.Rect = New System.Drawing.Rectangle(currentX, currentY, 95, 20)

            ' Also right justify.
            textElement.TextHAlign = Infragistics.Win.HAlign.Right
            textElement.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.ChildElements.Add(textElement)

            ' Next, update the Y for the next round.
            currentY = currentY + 20
        Next
    End Sub


    ''' <summary>
    ''' Initializes the appearance of the element and lets the owner
    ''' resolve the remaining appearance values.
    ''' </summary>
    Protected Overrides Sub InitAppearance(ByRef appearance As Infragistics.Win.AppearanceData, ByRef requestedPropFlags As Infragistics.Win.AppearancePropFlags)
        ' The font size is set only when every bit of this mask is requested. Those bits are
        ' then cleared, so the owner does not replace the 8.25 size.
        If (CLng(requestedPropFlags) And 65011720L) = 65011720L Then
            ' Set the FontSize of the display text to
            ' be 8.25.
            appearance.FontData.SizeInPoints = 8.25
            requestedPropFlags = requestedPropFlags And Not CType(65011720L, AppearancePropFlags)
        End If

        ' The owner resolves every flag still requested, taking the mouse-over state into
        ' account.
        Me.Owner.ResolveAppearance(Me.OwnerContext, _
                                         appearance, _
                                         requestedPropFlags, _
                                         EmbeddableEditorArea.Default, _
                                           MyBase.IsMouseOverElement)
    End Sub

    Public Overrides Property BorderStyle() As Infragistics.Win.UIElementBorderStyle

        Get
            ' The cast means this element works only when hosted by a tree node. It draws its
            ' own solid border only when the node resolves to the default style; otherwise it
            ' draws none and leaves the border to the node.
            If CType(Me.OwnerContext, Infragistics.Win.UltraWinTree.UltraTreeNode).BorderStyleNodeResolved = UIElementBorderStyle.Default Then
                Return UIElementBorderStyle.Solid
            Else
                Return UIElementBorderStyle.None
            End If
        End Get
        Set(ByVal Value As Infragistics.Win.UIElementBorderStyle)
            ' We do not support persistence of the border style.
        End Set
    End Property
    ''' <summary>
    ''' Draws the foreground of the element: the column separators and the
    ''' horizontal lines between the rows, followed by the children.
    ''' </summary>
    Protected Overrides Sub DrawForeground(ByRef drawParams As Infragistics.Win.UIElementDrawParams)

        Dim appearance As New Infragistics.Win.AppearanceData()
        ' Only the border color is requested; it is used for every grid line.
        Dim requestedPropFlags As AppearancePropFlags = AppearancePropFlags.BorderColor

        ' Resolve the border color used to draw the lines.
        Me.InitAppearance(appearance, requestedPropFlags)
        Dim rect As System.Drawing.Rectangle = RectInsideBorders


        Dim pen As New Pen(appearance.BorderColor)
        Dim point1 As Point
        Dim point2 As Point

        ' Draw the vertical lines between the columns, starting below the headers.
        ' The width of the product column is 200.  After that, the unitprice, quantity, discount
        ' columns are each 100.
        Dim currentX As Integer = rect.Left + 201

        ' Column lines start at Top + 20, below the header row, and run to the bottom.
        point1 = New Point(currentX, rect.Top + 20)
        point2 = New Point(currentX, rect.Bottom)
        drawParams.Graphics.DrawLine(pen, point1, point2)


        ' Next (second) line
        currentX = currentX + 101
        point1 = New Point(currentX, rect.Top + 20)
        point2 = New Point(currentX, rect.Bottom)
        drawParams.Graphics.DrawLine(pen, point1, point2)

        ' Next (third) line
        currentX = currentX + 101
        point1 = New Point(currentX, rect.Top + 20)
        point2 = New Point(currentX, rect.Bottom)
        drawParams.Graphics.DrawLine(pen, point1, point2)

        ' Obtain the rows to determine the number of horizontal lines.

        Dim o As Object = Nothing
        Dim extendedNodeInfo As System.Data.DataRow() = Nothing
        Dim renderer As OrderDetailsRenderer = CType(Me.Editor, OrderDetailsRenderer)

        Me.Owner.GetExtendedInfo(Me.OwnerContext, o)
        extendedNodeInfo = CType(o, DataRow())

        If extendedNodeInfo Is Nothing OrElse extendedNodeInfo.GetLength(0) = 1 Then
            pen.Dispose()
            Return
        Else
            ' Keep track of the current Y position
            Dim currentY As Integer = rect.Top + 40
            Dim rowIndex As Integer
            ' Draws count - 1 lines starting at Top + 40. For example, 4 rows give lines at
            ' Top + 40, + 60 and + 80.
            For rowIndex = 0 To extendedNodeInfo.GetLength(0) - 2
                ' Draw the horizontal line.
                point1 = New Point(rect.Left, currentY)
                point2 = New Point(rect.Right, currentY)
                drawParams.Graphics.DrawLine(pen, point1, point2)

                ' Increment the Y for the next row.
                currentY = currentY + 20
            Next
            pen.Dispose()

            ' Last, let the base draw its foreground
            MyBase.DrawForeground(drawParams)
        End If
    End Sub
    ''' <summary>
    ''' Indicates whether a focus rectangle should be drawn.
    ''' </summary>
    Protected Overrides ReadOnly Property DrawsFocusRect() As Boolean
        Get
            ' Ask the owner if focus should be drawn.
            Return Me.Owner.ShouldDrawFocus(Me.OwnerContext)
        End Get
    End Property


    ' Use this function to reuse an existing
    ' TextUIElement and set its text
    Private Function GetTextUIElement(ByVal oldElements As UIElementsCollection, ByVal text As String) As TextUIElement
        ' Passing True removes the element from oldElements, so it is handed out only once per
        ' layout. When none are left, a new one is created.
        Dim foundElement As Infragistics.Win.UIElement = UIElement.ExtractExistingElement(oldElements, GetType(TextUIElement), True)
        Dim retElement As TextUIElement = CType(foundElement, TextUIElement)

        If (retElement Is Nothing) Then
            retElement = New TextUIElement(Me, text)
        Else
            retElement.Text = text
        End If
        Return retElement
    End Function

    ''' <summary>
    ''' Same reuse rule as GetTextUIElement, for headers.
    ''' </summary>
    Private Function GetHeaderUIElement(ByVal oldElements As UIElementsCollection, ByVal text As String) As HeaderUIElement
        Dim foundElement As Infragistics.Win.UIElement = UIElement.ExtractExistingElement(oldElements, GetType(HeaderUIElement), True)
        Dim retElement As HeaderUIElement = CType(foundElement, HeaderUIElement)

        If (retElement Is Nothing) Then
            retElement = New HeaderUIElement(Me, text)
        Else
            retElement.Text = text
        End If
        Return retElement
    End Function
End Class

Public Class HeaderUIElement
    Inherits Infragistics.Win.HeaderUIElementBase

    Private textVal As String = String.Empty

    Public Sub New(ByVal parentElement As Infragistics.Win.UIElement, ByVal text As String)
        MyBase.New(parentElement, False, False)
        Me.Text = text
    End Sub

    ''' <summary>
    ''' Creates and positions the text element of the header.
    ''' </summary>
    Protected Overrides Sub PositionChildElements()
        ' Create a text ui element to be positioned and initialized
        Me.ChildElements.Clear()
        ' The text child is rebuilt on every layout rather than reused.
        Dim headerText As New TextUIElement(Me, Me.Text)
        headerText.Rect = Me.RectInsideBorders
        headerText.TextHAlign = Infragistics.Win.HAlign.Center
        headerText.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ChildElements.Add(headerText)
    End Sub

    Protected Overrides Sub InitAppearance(ByRef appearance As Infragistics.Win.AppearanceData, ByRef requestedPropFlags As Infragistics.Win.AppearancePropFlags)
        ' Let the owner resolve the appearance of the header.
        Dim element As OrderDetailsRendererUIElement = CType(Me.Parent, OrderDetailsRendererUIElement)
        ' The parent must be an OrderDetailsRendererUIElement, or the cast above fails. The
        ' owner resolves the appearance under the "Header" role.
        element.Owner.ResolveAppearance(element.OwnerContext, _
                                        appearance, _
                                        requestedPropFlags, _
                                        CType(8, EmbeddableEditorArea), _
                                        element.IsHotTracking, "Header")

        ' Get the base properties applied
        MyBase.InitAppearance(appearance, requestedPropFlags)
    End Sub

    Public Overrides Property BorderStyle() As Infragistics.Win.UIElementBorderStyle
        Get
            ' Always raised-soft; the setter ignores any assigned value.
            Return UIElementBorderStyle.RaisedSoft
        End Get
        Set(ByVal Value As Infragistics.Win.UIElementBorderStyle)
            ' We do not support persistence of the border style.
        End Set
    End Property
    Public Property Text() As String
        Get
            Return textVal
        End Get
        Set(ByVal Value As String)
            textVal = Value
        End Set
    End Property
End Class
