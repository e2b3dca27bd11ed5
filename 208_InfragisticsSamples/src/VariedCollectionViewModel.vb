Imports System.Collections.Generic

''' <summary>
''' The data sets the sample's charts show. A category chart takes each item as a category (its
''' Label) and each numeric property of the items as one series.
''' </summary>
Public Class VariedCollectionViewModel

    Public Sub New()
        LargeSixDataPtCollection = New List(Of YearValue) From {
            New YearValue("2010", 1320000), New YearValue("2011", 1485000), New YearValue("2012", 1410000),
            New YearValue("2013", 1652000), New YearValue("2014", 1798000), New YearValue("2015", 1930000)}

        CompoundCollection = New List(Of EnergyProduction) From {
            New EnergyProduction("Q1", 420, 180, 95), New EnergyProduction("Q2", 385, 230, 110),
            New EnergyProduction("Q3", 360, 265, 130), New EnergyProduction("Q4", 410, 210, 150)}
    End Sub

    ''' <summary>Six points of one large-valued series.</summary>
    Public ReadOnly Property LargeSixDataPtCollection As List(Of YearValue)

    ''' <summary>Points that each carry three series.</summary>
    Public ReadOnly Property CompoundCollection As List(Of EnergyProduction)

End Class

Public Class YearValue

    Public Sub New(label As String, value As Double)
        Me.Label = label
        Me.Value = value
    End Sub

    Public Property Label As String
    Public Property Value As Double

End Class

Public Class EnergyProduction

    Public Sub New(label As String, coal As Double, hydro As Double, nuclear As Double)
        Me.Label = label
        Me.Coal = coal
        Me.Hydro = hydro
        Me.Nuclear = nuclear
    End Sub

    Public Property Label As String
    Public Property Coal As Double
    Public Property Hydro As Double
    Public Property Nuclear As Double

End Class
