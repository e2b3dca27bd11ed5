' Declares a SampleSet of DataStockPoint items that only calls the base constructor.
Imports Infragistics.Extension.Models

Public Class SetCollectionData
	Inherits SampleSet(Of DataStockPoint)

	Sub New()
		MyBase.New()
	End Sub
End Class
