' A sample form that builds a customer/orders DataSet from an XSD embedded in the assembly, binds
' it to an UltraGrid, and lets the user switch the grid's XSD constraint enforcement on and off.
' CreateDataSet reads the schema to define the tables, fills them with fixed sample rows, and the
' Load handler binds the result. The two buttons apply or remove the constraints and set
' hasConstraints to match. Header tooltips are driven by mouse events: entering a header records
' its column in colUnderCursor and registers the form as the tooltip provider. GetToolTipInfo then
' turns that column into an XSD snippet, which is non-empty only while hasConstraints is set.
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Namespace SamplesExplorer
Public Class frmXSD
	Implements ISamplesBase
	Implements Infragistics.Win.IToolTipItem

#Region "Private Member Variables"

	''' <summary>
	''' Name of the embedded schema resource; XsdSchema resolves it both when building the DataSet
	''' and when enforcing constraints, so both use the same schema.
	''' </summary>
	Private xsdFileName As String = "cust-orders.xsd"
	''' <summary>
	''' Set by the enforce button and cleared by the clear button; GetXsdForColumn returns an empty
	''' string while it is False.
	''' </summary>
	Private hasConstraints As Boolean = False
	''' <summary>
	''' Column whose header the mouse is over, set in MouseEnterElement and reset in
	''' MouseLeaveElement; GetToolTipInfo reads it.
	''' </summary>
	Private colUnderCursor As UltraGridColumn = Nothing
	''' <summary>
	''' Monospaced font for the tooltip, so the indented XSD snippets line up.
	''' </summary>
	Private fontTooltip As New Font("Courier New", 9)

#End Region

#Region "Constructor"

	Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

#End Region

#Region "Visible"

	Public Sub HideMe() Implements ISamplesBase.HideMe

		Me.Hide()

	End Sub

	''' <summary>
	''' Owner is assigned only when one is passed; otherwise the form keeps whatever owner it
	''' already had.
	''' </summary>
	Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe

		If Not owner Is Nothing Then
			Me.Owner = owner
		End If

		Me.Show()
		Me.CancelButton = Me.btnTitle
		Me.CenterToScreen()
		Me.MaximizeBox = True

	End Sub

#End Region

#Region "Description"

	Public ReadOnly Property Description() As String
		Get
			Return My.Resources.frmXSD_Description
		End Get
	End Property

#End Region

#Region "Title"

	Public ReadOnly Property SampleName() As String
		Get
			Return My.Resources.frmXSD_SampleName
		End Get
	End Property

#End Region

#Region "PreviewPicture"

	Public ReadOnly Property PreviewPicture() As System.Drawing.Image
		Get
			' The image is loaded from disk on each property read.
			Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\XsdSupport.PNG")
		End Get
	End Property

#End Region

#Region "SampleType"

	Public ReadOnly Property SampleType() As Constants_SampleType
		Get
			Return Constants_SampleType.SampleType_Feature
		End Get
	End Property

#End Region

#Region "Form Load"

	Private Sub frmXSD_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' Row height and column width are set before binding, so the bands created by
		' SetDataBinding pick them up as defaults.
		Me.ultraGrid1.DisplayLayout.Override.DefaultRowHeight = 20
		Me.ultraGrid1.DisplayLayout.Override.DefaultColWidth = 90
		Dim ds As DataSet = CreateDataSet()
		Me.ultraGrid1.SetDataBinding(ds, Nothing)
		Me.lblExplanation.Text = My.Resources.frmXSD_XSDSupport
	End Sub

	Private Sub frmXSD_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
		' When the user closes it, the form is only hidden, so ShowMe can show the same instance again.
		If TypeOf e Is System.Windows.Forms.FormClosingEventArgs AndAlso _
		  CType(e, System.Windows.Forms.FormClosingEventArgs).CloseReason <> System.Windows.Forms.CloseReason.UserClosing Then
			' Closes for any other reason, such as application shutdown, return here so the close
			' proceeds.
			Return
		End If
		e.Cancel = True
		Me.Visible = False
	End Sub

#End Region

#Region "Set up the initial data"

	Private ReadOnly Property XsdSchema() As Stream
		Get
			' GetManifestResourceStream(Type, name) looks the name up relative to frmXSD's
			' namespace and returns Nothing when no such resource exists. Each read opens a new
			' stream that the caller must close.
			Return GetType(frmXSD).Module.Assembly.GetManifestResourceStream(GetType(frmXSD), xsdFileName)
		End Get
	End Property

	Private Function CreateDataSet() As DataSet
		Dim ds As New DataSet

		Dim strm As Stream = XsdSchema
		If strm IsNot Nothing Then
			' The tables and columns come only from the schema, so the table names used below and
			' the value order in Rows.Add depend on it.
			ds.ReadXmlSchema(strm)
			strm.Close()
		End If

		' Rows.Add fills columns in schema order; here that order is id, title, first name, middle
		' initial, last name.
		Dim dt As DataTable = ds.Tables("Customers")
		dt.Rows.Add(1, "Mr.", "David", "J", "Silvertone")
		dt.Rows.Add(2, "Dr.", "Jessica", "A", "Monet")
		dt.Rows.Add(3, "Ms.", "Alberta", "Q", "Mathersly")

		dt = ds.Tables("Orders")
		' The first value is the customer id linking each order to a Customers row (two orders for
		' 1, one for 2, three for 3). "customer" matches the fixed Category value shown in the
		' tooltip text.
		dt.Rows.Add(1, "customer", "132E", "Coleman Grape Jelly", 2.39, 14)
		dt.Rows.Add(1, "customer", "126A", "Merrick Butter Knife", 12.99, 2)
		dt.Rows.Add(2, "customer", "21E", "Jamesville Powder", 1.79, 34)
		dt.Rows.Add(3, "customer", "143R", "Coleman Grape Jelly", 2.39, 6)
		dt.Rows.Add(3, "customer", "144T", "Bill's Mango Passion", 4.49, 2)
		dt.Rows.Add(3, "customer", "143R", "Helluva Hot Sauce", 3.99, 1)

		Return ds
	End Function

#End Region

#Region "Use an XSD schema on the datatable"

	''' <summary>
	''' A fresh stream is opened because the one used in CreateDataSet was already closed.
	''' hasConstraints is set afterwards, which turns on the header tooltips.
	''' </summary>
	Private Sub btnEnforceXsd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnforceXsd.Click
		Dim strm As Stream = XsdSchema
		If Not strm Is Nothing Then
			ultraGrid1.EnforceXsdConstraints(strm)
			strm.Close()
		End If

		Me.hasConstraints = True
	End Sub

	''' <summary>
	''' Removes the enforced constraints and switches the header tooltips back to empty text.
	''' </summary>
	Private Sub btnClearXsd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearXsd.Click
		ultraGrid1.ClearXsdConstraints()
		Me.hasConstraints = False
	End Sub

	Private Sub ultraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
		' Bands(1) is the second band of the bound DataSet; its Price column gets a masked editor.
		e.Layout.Bands(1).Columns("Price").Editor = New Infragistics.Win.EditorWithMask
	End Sub

#End Region

#Region "Show XSD for column"

	''' <summary>
	''' Matching is on the header caption, so changing a caption turns its tooltip into
	''' "Unrecognized column". The "Customers" band uses the first case list and every other band
	''' uses the order cases. For example, Price in the orders band gives "Price:", a blank line,
	''' then the decimal restriction between 0.99 and 10000.00.
	''' </summary>
	Private Function GetXsdForColumn(ByVal col As UltraGridColumn) As String
		If Not Me.hasConstraints Then
			Return ""
		End If

		Dim sb As New StringBuilder(100)
		' Caption followed by two line breaks, so the schema text starts after a blank line.
		sb.AppendFormat("{0}:" & Environment.NewLine & Environment.NewLine, col.Header.Caption)

		If col.Band.Key = "Customers" Then
			Select Case col.Header.Caption
				Case "CustID"
					sb.Append("<xs:attribute ref=""CustID"" use=""required"" />" & Environment.NewLine)
					sb.Append(Environment.NewLine)
					sb.Append("<xs:attribute name=""CustID"" type=""xs:positiveInteger"" />")
				Case "Title"
					sb.Append("<xs:element name=""Title"" type=""TitleType"" />" & Environment.NewLine)
					sb.Append(Environment.NewLine)
					sb.Append("<xs:simpleType name=""TitleType"">" & Environment.NewLine)
					sb.Append("    <xs:restriction base=""xs:string"">" & Environment.NewLine)
					sb.Append("        <xs:enumeration value=""Mr."" />" & Environment.NewLine)
					sb.Append("        <xs:enumeration value=""Mrs."" />" & Environment.NewLine)
					sb.Append("        <xs:enumeration value=""Ms."" />" & Environment.NewLine)
					sb.Append("        <xs:enumeration value=""Dr."" />" & Environment.NewLine)
					sb.Append("    </xs:restriction>" & Environment.NewLine)
					sb.Append("</xs:simpleType>")
				Case "FirstName"
					sb.Append("<xs:element name=""FirstName"" type=""xs:string"" minOccurs=""1"" />")
				Case "MiddleInitial"
					sb.Append("<xs:element name=""MiddleInitial"" nillable=""true"">" & Environment.NewLine)
					sb.Append("    <xs:simpleType>" & Environment.NewLine)
					sb.Append("        <xs:restriction base=""xs:string"">" & Environment.NewLine)
					sb.Append("            <xs:pattern value=""^[a-zA-Z]?$"" />" & Environment.NewLine)
					sb.Append("        </xs:restriction>" & Environment.NewLine)
					sb.Append("    </xs:simpleType>" & Environment.NewLine)
					sb.Append("</xs:element>")
				Case "LastName"
					sb.Append("<xs:element name=""LastName"" type=""xs:string"" minOccurs=""1"" />")
				Case Else
					sb.Append("Unrecognized column")
			End Select
		Else
			Select Case col.Header.Caption
				Case "CustID"
					sb.Append("<xs:attribute ref=""CustID"" use=""required"" />" & Environment.NewLine)
					sb.Append(Environment.NewLine)
					sb.Append("<xs:attribute name=""CustID"" type=""xs:positiveInteger"" />")
				Case "Category"
					sb.Append("<xs:attribute name=""Category"" fixed=""customer"" />")
				Case "OrderID"
					sb.Append("<xs:element name=""OrderID"" type=""OrderIDType"" />" & Environment.NewLine)
					sb.Append(Environment.NewLine)
					sb.Append("<xs:simpleType name=""OrderIDType"">" & Environment.NewLine)
					sb.Append("    <xs:restriction base=""xs:string"">" & Environment.NewLine)
					sb.Append("        <xs:pattern value=""^\d{1,3}[a-zA-Z]$"" />" & Environment.NewLine)
					sb.Append("    </xs:restriction>" & Environment.NewLine)
					sb.Append("</xs:simpleType>")
				Case "ProductName"
					sb.Append("<xs:element name=""ProductName"">" & Environment.NewLine)
					sb.Append("    <xs:simpleType>" & Environment.NewLine)
					sb.Append("        <xs:restriction base=""xs:string"">" & Environment.NewLine)
					sb.Append("            <xs:maxLength value=""30"" />" & Environment.NewLine)
					sb.Append("            <xs:minLength value=""3"" />" & Environment.NewLine)
					sb.Append("        </xs:restriction>" & Environment.NewLine)
					sb.Append("    </xs:simpleType>" & Environment.NewLine)
					sb.Append("</xs:element>")
				Case "Price"
					sb.Append("<xs:element name=""Price"">" & Environment.NewLine)
					sb.Append("    <xs:simpleType>" & Environment.NewLine)
					sb.Append("        <xs:restriction base=""xs:decimal"">" & Environment.NewLine)
					sb.Append("            <xs:maxInclusive value=""10000.00"" />" & Environment.NewLine)
					sb.Append("            <xs:minInclusive value=""0.99"" />" & Environment.NewLine)
					sb.Append("        </xs:restriction>" & Environment.NewLine)
					sb.Append("    </xs:simpleType>" & Environment.NewLine)
					sb.Append("</xs:element>")
				Case "Quantity"
					sb.Append("<xs:element name=""Quantity"">" & Environment.NewLine)
					sb.Append("    <xs:simpleType>" & Environment.NewLine)
					sb.Append("        <xs:restriction base=""xs:short"">" & Environment.NewLine)
					sb.Append("            <xs:minExclusive value=""0"" />" & Environment.NewLine)
					sb.Append("        </xs:restriction>" & Environment.NewLine)
					sb.Append("    </xs:simpleType>" & Environment.NewLine)
					sb.Append("</xs:element>")
				Case Else
					sb.Append("Unrecognized column")
			End Select
		End If

		Return sb.ToString()
	End Function

	Private Sub ultraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As UIElementEventArgs) Handles ultraGrid1.MouseEnterElement
		' GetAncestor finds the header element even when the mouse enters one of its children,
		' such as the caption text.
		Dim headerElem As UIElement = e.Element.GetAncestor(GetType(HeaderUIElementBase))

		If TypeOf headerElem Is HeaderUIElementBase Then
			Dim colHeader As HeaderUIElementBase = CType(headerElem, HeaderUIElementBase)
			Dim Header As Infragistics.Win.UltraWinGrid.ColumnHeader = CType(colHeader.GetContext(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader)), Infragistics.Win.UltraWinGrid.ColumnHeader)
			colUnderCursor = Header.Column
			' Registering the form as the header's ToolTipItem makes the grid call this form's
			' GetToolTipInfo for that header.
			colHeader.ToolTipItem = Me
		End If
	End Sub

	Private Sub ultraGrid1_MouseLeaveElement(ByVal sender As Object, ByVal e As UIElementEventArgs) Handles ultraGrid1.MouseLeaveElement
		Dim headerElem As UIElement = e.Element.GetAncestor(GetType(HeaderUIElementBase))

		If TypeOf headerElem Is HeaderUIElementBase Then
			' The column and the header's tooltip provider are both reset, so a header left behind
			' shows no stale XSD text.
			Me.colUnderCursor = Nothing
			CType(headerElem, HeaderUIElementBase).ToolTipItem = Nothing
		End If
	End Sub

	''' <summary>
	''' The default ToolTipInfo is changed in place and returned; when no column is recorded, it is
	''' returned unchanged.
	''' </summary>
	Public Function GetToolTipInfo(ByVal mousePosition As System.Drawing.Point, ByVal element As Infragistics.Win.UIElement, _
	  ByVal previousToolTipElement As Infragistics.Win.UIElement, ByVal toolTipInfoDefault As Infragistics.Win.ToolTipInfo) As Infragistics.Win.ToolTipInfo Implements Infragistics.Win.IToolTipItem.GetToolTipInfo

		If Me.colUnderCursor IsNot Nothing Then
			toolTipInfoDefault.ToolTipText = Me.GetXsdForColumn(Me.colUnderCursor)
			toolTipInfoDefault.Font = Me.fontTooltip
		End If

		Return toolTipInfoDefault
	End Function

#End Region

End Class
End Namespace
