' Defines a description attribute whose text is read from the resource manager by key, and wrapper
' classes that each hold one tree-control object (tree, column settings, column set, column,
' override, node or cell). Each wrapper re-exposes a few editing-related properties with those
' localized descriptions. Getters and setters pass straight through to the wrapped object, so a
' change made through a wrapper applies to the live control. ToString builds a label from resource
' strings, adding a key, index or text where the wrapper has one. A ReflectionSupport over any
' wrapper lists exactly these properties, since none is marked Hidden.
Imports System.Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

#Region "LocalizedDescription Attribute"

Public Class LocalizedDescription
	Inherits System.ComponentModel.DescriptionAttribute
	''' <summary>
	''' Replaced in the constructor; ResourceManager.GetString returns Nothing for an unknown key,
	''' so Description can end up Nothing.
	''' </summary>
	Private _description As String = String.Empty

	Public Sub New(ByVal token As String)
		_description = My.Resources.Resources.ResourceManager.GetString(token)
	End Sub

	''' <summary>
	''' Overriding makes anything that reads DescriptionAttribute.Description see the resource text
	''' rather than the token passed in.
	''' </summary>
	Public Overrides ReadOnly Property Description() As String
		Get
			Return _description
		End Get
	End Property

End Class

#End Region

#Region "UltraTreeNAS2005Vol3Properties Class"

Public Class UltraTreeNAS2005Vol3Properties
	''' <summary>
	''' Stored as given with no null check; every member below reads and writes this instance
	''' directly.
	''' </summary>
	Private ultraTree As UltraTree = Nothing

	Public Sub New(ByVal ultraTree As UltraTree)
		Me.ultraTree = ultraTree
	End Sub

	<LocalizedDescription("UltraTreeNAS2005Vol3Properties_DESCRIPTION_ACTIVECELL")> _
	Public ReadOnly Property ActiveCell() As UltraTreeNodeCell
		Get
			Return Me.ultraTree.ActiveCell
		End Get
	End Property

	<LocalizedDescription("UltraTreeNAS2005Vol3Properties_DESCRIPTION_UPDATEMODE")> _
	Public Property UpdateMode() As Infragistics.Win.UltraWinTree.UpdateMode
		Get
			Return Me.ultraTree.UpdateMode
		End Get
		Set(ByVal value As Infragistics.Win.UltraWinTree.UpdateMode)
			Me.ultraTree.UpdateMode = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		Return My.Resources.controlProperties
	End Function
End Class

#End Region

#Region "UltraTreeColumnSettingsNAS2005Vol3Properties Class"

Public Class UltraTreeColumnSettingsNAS2005Vol3Properties
	Private columnSettings As UltraTreeColumnSettings = Nothing

	Public Sub New(ByVal columnSettings As UltraTreeColumnSettings)
		Me.columnSettings = columnSettings
	End Sub

	<LocalizedDescription("UltraTreeColumnSettingsNAS2005Vol3Properties_DESCRIPTION_ACTIVECELLAPPEARANCE")> _
	Public ReadOnly Property ActiveCellAppearance() As AppearanceBase
		Get
			Return Me.columnSettings.ActiveCellAppearance
		End Get
	End Property

	<LocalizedDescription("UltraTreeColumnSettingsNAS2005Vol3Properties_DESCRIPTION_ALLOWCELLEDIT")> _
	Public Property AllowCellEdit() As AllowCellEdit
		Get
			Return Me.columnSettings.AllowCellEdit
		End Get
		Set(ByVal value As AllowCellEdit)
			Me.columnSettings.AllowCellEdit = value
		End Set
	End Property

	<LocalizedDescription("UltraTreeColumnSettingsNAS2005Vol3Properties_DESCRIPTION_TABNAVIGATION")> _
	Public Property TabNavigation() As TabNavigation
		Get
			Return Me.columnSettings.TabNavigation
		End Get
		Set(ByVal value As TabNavigation)
			Me.columnSettings.TabNavigation = value
		End Set
	End Property

	<LocalizedDescription("UltraTreeColumnSettingsNAS2005Vol3Properties_DESCRIPTION_TIPSTYLECELL")> _
	Public Property TipStyleCell() As TipStyleCell
		Get
			Return Me.columnSettings.TipStyleCell
		End Get
		Set(ByVal value As TipStyleCell)
			Me.columnSettings.TipStyleCell = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		' The fixed prefix is joined to the localized word, giving "ColumnSettings " followed by
		' the properties resource text.
		Return "ColumnSettings " + My.Resources.properties
	End Function
End Class

#End Region

#Region "UltraTreeColumnSetNAS2005Vol3Properties Class"

Public Class UltraTreeColumnSetNAS2005Vol3Properties
	Private columnSet As UltraTreeColumnSet = Nothing

	Public Sub New(ByVal columnSet As UltraTreeColumnSet)
		Me.columnSet = columnSet
	End Sub

	<LocalizedDescription("UltraTreeColumnSetNAS2005Vol3Properties_DESCRIPTION_ACTIVECELLAPPEARANCE")> _
	Public ReadOnly Property ActiveCellAppearance() As AppearanceBase
		Get
			Return Me.columnSet.ActiveCellAppearance
		End Get
	End Property

	<LocalizedDescription("UltraTreeColumnSetNAS2005Vol3Properties_DESCRIPTION_ALLOWCELLEDIT")> _
	Public Property AllowCellEdit() As AllowCellEdit
		Get
			Return Me.columnSet.AllowCellEdit
		End Get
		Set(ByVal value As AllowCellEdit)
			Me.columnSet.AllowCellEdit = value
		End Set
	End Property

	<LocalizedDescription("UltraTreeColumnSetNAS2005Vol3Properties_DESCRIPTION_TIPSTYLECELL")> _
	Public Property TipStyleCell() As TipStyleCell
		Get
			Return Me.columnSet.TipStyleCell
		End Get
		Set(ByVal value As TipStyleCell)
			Me.columnSet.TipStyleCell = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		' Only Nothing is replaced, so an empty key gives "ColumnSet[] ", while a key of "Main"
		' gives "ColumnSet[Main] " followed by the resource text.
		Dim key As String = Me.columnSet.Key
		If key Is Nothing Then
			key = "?"
		End If
		Return String.Format("ColumnSet[{0}] " + My.Resources.properties, key)
	End Function
End Class

#End Region

#Region "UltraTreeNodeColumnNAS2005Vol3Properties Class"

Public Class UltraTreeNodeColumnNAS2005Vol3Properties
	Private column As UltraTreeNodeColumn = Nothing

	Public Sub New(ByVal column As UltraTreeNodeColumn)
		Me.column = column
	End Sub

	<LocalizedDescription("UltraTreeNodeColumnNAS2005Vol3Properties_DESCRIPTION_ACTIVECELLAPPEARANCE")> _
	Public ReadOnly Property ActiveCellAppearance() As AppearanceBase
		Get
			Return Me.column.ActiveCellAppearance
		End Get
	End Property

	<LocalizedDescription("UltraTreeNodeColumnNAS2005Vol3Properties_DESCRIPTION_ALLOWCELLEDIT")> _
	Public Property AllowCellEdit() As AllowCellEdit
		Get
			Return Me.column.AllowCellEdit
		End Get
		Set(ByVal value As AllowCellEdit)
			Me.column.AllowCellEdit = value
		End Set
	End Property

	''' <summary>
	''' The value is passed through unchanged; this wrapper does no range checking.
	''' </summary>
	<LocalizedDescription("UltraTreeNodeColumnNAS2005Vol3Properties_DESCRIPTION_MAXLENGTH")> _
	Public Property MaxLength() As Integer
		Get
			Return Me.column.MaxLength
		End Get
		Set(ByVal value As Integer)
			Me.column.MaxLength = value
		End Set
	End Property

	<LocalizedDescription("UltraTreeNodeColumnNAS2005Vol3Properties_DESCRIPTION_TIPSTYLECELL")> _
	Public Property TipStyleCell() As TipStyleCell
		Get
			Return Me.column.TipStyleCell
		End Get
		Set(ByVal value As TipStyleCell)
			Me.column.TipStyleCell = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		' A column without a key falls back to its index, so a column at index 2 is labelled
		' "Column[2] ".
		Dim key As String = Me.column.Key

		If key Is Nothing Then
			key = Me.column.Index.ToString
		End If

		Return String.Format("Column[{0}] " + My.Resources.properties, key)
	End Function
End Class

#End Region

#Region "OverrideNAS2005Vol3Properties Class"

Public Class OverrideNAS2005Vol3Properties
	Private override As Infragistics.Win.UltraWinTree.Override = Nothing

	Public Sub New(ByVal override As Infragistics.Win.UltraWinTree.Override)
		Me.override = override
	End Sub

	<LocalizedDescription("OverrideNAS2005Vol3Properties_DESCRIPTION_CELLCLICKACTION")> _
	Public Property CellClickAction() As CellClickAction
		Get
			Return Me.override.CellClickAction
		End Get
		Set(ByVal value As CellClickAction)
			Me.override.CellClickAction = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		Return My.Resources.overrideProperties
	End Function
End Class

#End Region

#Region "UltraTreeNodeNAS2005Vol3Properties Class"

Public Class UltraTreeNodeNAS2005Vol3Properties
	Private node As UltraTreeNode = Nothing

	Public Sub New(ByVal node As UltraTreeNode)
		Me.node = node
	End Sub

	<LocalizedDescription("UltraTreeNodeNAS2005Vol3Properties_DESCRIPTION_ALLOWCELLEDIT")> _
	Public Property AllowCellEdit() As Infragistics.Win.UltraWinTree.AllowCellEdit
		Get
			Return Me.node.AllowCellEdit
		End Get
		Set(ByVal value As Infragistics.Win.UltraWinTree.AllowCellEdit)
			Me.node.AllowCellEdit = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		' The node's Text fills the placeholder in the nodeProperties format string.
		Return String.Format(My.Resources.nodeProperties, Me.node.Text)
	End Function
End Class

#End Region

#Region "UltraTreeNodeCellNAS2005Vol3Properties Class"

Public Class UltraTreeNodeCellNAS2005Vol3Properties
	Private cell As UltraTreeNodeCell = Nothing

	Public Sub New(ByVal cell As UltraTreeNodeCell)
		Me.cell = cell
	End Sub

	''' <summary>
	''' Exposed as AllowCellEdit to match the other wrappers, but reads and writes the cell's
	''' AllowEdit.
	''' </summary>
	<LocalizedDescription("UltraTreeNodeCellNAS2005Vol3Properties_DESCRIPTION_ALLOWEDIT")> _
	Public Property AllowCellEdit() As AllowCellEdit
		Get
			Return Me.cell.AllowEdit
		End Get
		Set(ByVal value As AllowCellEdit)
			Me.cell.AllowEdit = value
		End Set
	End Property

	Public Overrides Function ToString() As String
		' The owning column's key fills the format placeholder, so the label names the column
		' rather than the cell.
		Return String.Format(My.Resources.cellProperties, Me.cell.Column.Key)
	End Function
End Class

#End Region
