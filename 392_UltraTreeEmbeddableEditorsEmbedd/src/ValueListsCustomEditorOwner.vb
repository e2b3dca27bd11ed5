' Tree node editors ask this owner about each node, and CustomEditorOwner answers by reading the
' ExtendedNodeInfo kept in the node's Tag and choosing by its ColumnName. A ShipVia node gets the
' shippers value list, the date and Freight nodes get masks built from resource text, and an
' OrderDetails node passes its info's Tag on as extended info. Header areas get their colours here
' as well. A context that is not an UltraTreeNode goes to the base class's answer. A node whose
' Tag holds no ExtendedNodeInfo gets nothing specific.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' An editor owner that answers for nothing on its own (the base of the sample's custom owner;
''' the VB copy of the C# twin 032's class).
''' </summary>
Public MustInherit Class CustomEditorOwnerBase
    Inherits EmbeddableEditorOwnerBase

    ''' <summary>
    ''' The owner never reports design mode, whatever the context.
    ''' </summary>
    Public Overrides ReadOnly Property DesignMode() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' These three answer Nothing for any context; a derived owner overrides only the ones it
    ''' needs.
    ''' </summary>
    Public Overrides Function GetEditor(ByVal ownerContext As Object) As EmbeddableEditorBase
        Return Nothing
    End Function

    Public Overrides Function GetValue(ByVal ownerContext As Object) As Object
        Return Nothing
    End Function

    Public Overrides Function GetEditorElement(ByVal ownerContext As Object) As EmbeddableUIElementBase
        Return Nothing
    End Function

End Class

''' <summary>
''' The owner of the tree's node editors: the shippers list of the ShipVia node, the masks of the
''' date and freight nodes, the header colours of the order details and their rows.
''' </summary>
Public Class CustomEditorOwner
    Inherits CustomEditorOwnerBase

    ''' <summary>
    ''' Built on the first read of Shippers and then reused, so every ShipVia node shares one list.
    ''' </summary>
    Private shipperList As ValueList

    Public ReadOnly Property Shippers() As ValueList
        Get
            If Me.shipperList Is Nothing Then
                Me.shipperList = New ValueList()
                ' The numbers 1, 2 and 3 are the data values, and the resource strings are the
                ' text shown for them.
                Me.shipperList.ValueListItems.Add(1, My.Resources.ShippingOption1)
                Me.shipperList.ValueListItems.Add(2, My.Resources.ShippingOption2)
                Me.shipperList.ValueListItems.Add(3, My.Resources.ShippingOption3)
            End If
            Return Me.shipperList
        End Get
    End Property

    ''' <summary>
    ''' A node that has no ExtendedNodeInfo, or whose column is not ShipVia, gets Nothing, meaning
    ''' no list.
    ''' </summary>
    Public Overrides Function GetValueList(ByVal ownerContext As Object) As IValueList
        Dim node As UltraTreeNode = TryCast(ownerContext, UltraTreeNode)
        If node Is Nothing Then
            Return MyBase.GetValueList(ownerContext)
        End If
        Dim info As ExtendedNodeInfo = TryCast(node.Tag, ExtendedNodeInfo)
        If info IsNot Nothing AndAlso info.ColumnName = "ShipVia" Then
            Return Me.Shippers
        End If
        Return Nothing
    End Function

    Public Overrides Function GetDataType(ByVal ownerContext As Object) As Type
        ' Every context is reported as String, whatever DataType its ExtendedNodeInfo carries.
        Return GetType(String)
    End Function

    Public Overrides Function GetMaskInfo(ByVal ownerContext As Object, ByRef mask As String, ByRef dataMode As MaskMode, ByRef displayMode As MaskMode, ByRef clipMode As MaskMode) As Boolean
        ' The modes are set before the node check, so they are set for every context: Raw for data
        ' and clipboard, and literals included for display.
        dataMode = MaskMode.Raw
        clipMode = MaskMode.Raw
        displayMode = MaskMode.IncludeLiterals
        Dim node As UltraTreeNode = TryCast(ownerContext, UltraTreeNode)
        If node Is Nothing Then
            Return MyBase.GetMaskInfo(ownerContext, mask, dataMode, displayMode, clipMode)
        End If
        Dim info As ExtendedNodeInfo = TryCast(node.Tag, ExtendedNodeInfo)
        ' Cleared first, so a node of any other column, or one with no info, ends with no mask.
        mask = Nothing
        If info IsNot Nothing Then
            Select Case info.ColumnName
                Case "OrderDate"
                    ' Each date mask is that column's resource text followed by the shared
                    ' date-format resource.
                    mask = My.Resources.OrderDateMask + My.Resources.DateFormat
                Case "RequiredDate"
                    mask = My.Resources.RequiredDateMask + My.Resources.DateFormat
                Case "ShippedDate"
                    mask = My.Resources.ShippedDateMask + My.Resources.DateFormat
                Case "Freight"
                    ' Freight's mask is its resource text followed by this fixed pattern.
                    mask = My.Resources.Freight + "$nnn.nn"
            End Select
        End If
        Return False
    End Function

    Public Overrides Function ResolveAppearance(ByVal ownerContext As Object, ByRef appearance As AppearanceData, ByRef requestedProps As AppearancePropFlags, ByVal area As EmbeddableEditorArea, ByVal hotTracking As Boolean, ByVal customArea As String) As Boolean
        ' Only the Editor area with a custom area of "header" (compared in lower case, so any
        ' casing matches) is handled and answers True; every other call answers False.
        If area = EmbeddableEditorArea.Editor AndAlso customArea IsNot Nothing AndAlso customArea.ToLower() = "header" Then
            Dim node As UltraTreeNode = TryCast(ownerContext, UltraTreeNode)
            If node.Selected Then
                ' A selected node's header takes the system Control back colour and ControlText
                ' fore colour. Each colour set is cleared from requestedProps so it is not
                ' resolved again; for example, BackColor Or ForeColor Or FontData leaves only
                ' FontData.
                If (requestedProps And AppearancePropFlags.BackColor) = AppearancePropFlags.BackColor Then
                    appearance.BackColor = System.Drawing.SystemColors.Control
                    requestedProps = requestedProps And Not AppearancePropFlags.BackColor
                End If
                If (requestedProps And AppearancePropFlags.ForeColor) = AppearancePropFlags.ForeColor Then
                    appearance.ForeColor = System.Drawing.SystemColors.ControlText
                    requestedProps = requestedProps And Not AppearancePropFlags.ForeColor
                End If
            Else
                ' An unselected node resolves its own appearance into the same ByRef data and
                ' flags.
                node.ResolveAppearance(appearance, requestedProps)
            End If
            Return True
        End If
        Return False
    End Function

    Public Overrides Function GetExtendedInfo(ByVal ownerContext As Object, ByRef info As Object) As Boolean
        Dim node As UltraTreeNode = TryCast(ownerContext, UltraTreeNode)
        If node Is Nothing Then
            Return MyBase.GetExtendedInfo(ownerContext, info)
        End If
        Dim extNodeInfo As ExtendedNodeInfo = TryCast(node.Tag, ExtendedNodeInfo)
        ' Only an OrderDetails node hands over its Tag (the details' rows) and answers True; other
        ' nodes answer False.
        If extNodeInfo IsNot Nothing AndAlso extNodeInfo.ColumnName = "OrderDetails" Then
            info = extNodeInfo.Tag
            Return True
        End If
        Return False
    End Function

End Class

''' <summary>What a node edits: the data type and the column of its value, and a tag (the order details' rows).</summary>
Friend Class ExtendedNodeInfo

    ''' <summary>
    ''' These initial values are replaced by the arguments of the only constructor.
    ''' </summary>
    Private ReadOnly dataTypeVal As Type = GetType(String)
    Private ReadOnly columnNameVal As String = String.Empty
    Private tagVal As Object

    Public Sub New(ByVal dataType As Type, ByVal columnName As String)
        Me.dataTypeVal = dataType
        Me.columnNameVal = columnName
    End Sub

    Public ReadOnly Property DataType() As Type
        Get
            Return Me.dataTypeVal
        End Get
    End Property

    Public ReadOnly Property ColumnName() As String
        Get
            Return Me.columnNameVal
        End Get
    End Property

    ''' <summary>
    ''' The only settable member; GetExtendedInfo passes it on for OrderDetails nodes.
    ''' </summary>
    Public Property Tag() As Object
        Get
            Return Me.tagVal
        End Get
        Set(ByVal value As Object)
            Me.tagVal = value
        End Set
    End Property

End Class
