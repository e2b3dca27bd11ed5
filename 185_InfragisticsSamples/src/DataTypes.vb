' Names the six sample collections the form's combo box can select.
Imports Infragistics.Extension.Models

Public Enum DataTypes
	EnumerableData
	CollectionData
	ListData
	LinkedListData
	QueueData
	StackData
End Enum
