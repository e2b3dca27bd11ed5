''' <summary>
''' Names the collection kinds, one per wrapper class of that name.
''' </summary>
Public Enum DataTypes
	EnumerableData
	CollectionData
	ListData
	LinkedListData
	QueueData
	StackData
End Enum
