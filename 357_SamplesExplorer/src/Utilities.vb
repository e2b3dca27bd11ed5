' Helpers for sample forms: building an UltraDataSource filled with random numbers, and loading
' every value of an enum type into a combo box. CreateSampleDataSource first builds a chain of
' nested bands and adds columns to each band, then hands the root rows to the recursive
' CreateSampleDataHelper, which sizes each rows collection and fills it band by band. The
' FillComboFromEnum overloads come in pairs for the standard ComboBox and the UltraComboEditor,
' and the two-argument forms always select the passed value.
Imports Infragistics.Win.UltraWinDataSource

Namespace SamplesExplorer
Public Class Utilities

    Private Sub New()
     
    End Sub 'New

    Public Shared Function CreateSampleDataSource(ByVal bandDepth As Integer, ByVal columnsPerBand() As Integer, ByVal rowsPerBand() As Integer) As UltraDataSource
        Dim band As UltraDataBand
        Dim ds As New UltraDataSource

        Dim j, i As Integer

        ' generate the bands
        band = ds.Band
        ' Each new band is added under the previous one, so bandDepth 3 gives the root band, Band
        ' 1 under it and Band 2 under Band 1.
        For i = 1 To bandDepth - 1
            band = band.ChildBands.Add("Band " & i)
        Next i
        band = ds.Band

        ' columnsPerBand and rowsPerBand need at least bandDepth entries.
        For j = 0 To bandDepth - 1
            For i = 0 To columnsPerBand(j) - 1
                band.Columns.Add("Column " & i)
            Next i

            If band.ChildBands.Count > 0 Then
                band = band.ChildBands(0)
            End If

        Next j


        CreateSampleDataHelper(New System.Random(), ds.Rows, 0, rowsPerBand)

        Return ds
    End Function 'CreateSampleDataSource

    Private Shared Sub CreateSampleDataHelper(ByVal random As Random, _
        ByVal rows As UltraDataRowsCollection, _
        ByVal bandIndex As Integer, _
        ByVal rowsPerBand() As Integer)

        Dim i As Integer

        ' Every rows collection at one depth gets the same count: with rowsPerBand {3, 2}, 3 root
        ' rows each hold 2 child rows, 6 in all.
        rows.SetCount(rowsPerBand(bandIndex))

        For Each row As UltraDataRow In rows
            For i = 0 To row.Band.Columns.Count - 1
                ' Next(5) gives values from 0 to 4.
                row.Item(i) = random.Next(5)
            Next i

            If row.Band.ChildBands.Count > 0 Then
                CreateSampleDataHelper(random, row.GetChildRows(0), 1 + bandIndex, rowsPerBand)
            End If
        Next row
    End Sub 'CreateSampleDataHelper 

    Public Shared Sub FillComboFromEnum(ByVal combo As System.Windows.Forms.ComboBox, ByVal enumValue As [Enum])
        FillComboFromEnum(combo, enumValue, True)
    End Sub

    Public Shared Sub FillComboFromEnum(ByVal combo As System.Windows.Forms.ComboBox, ByVal enumValue As [Enum], ByVal setDefaultValue As Boolean)
        combo.Items.Clear()

        Dim arr As System.Array

        arr = [Enum].GetValues(enumValue.GetType())

        For Each val As Object In arr
            combo.Items.Add(val)
        Next val

        If setDefaultValue Then
            combo.SelectedItem = enumValue
        End If
    End Sub 'FillComboFromEnum

    Public Shared Sub FillComboFromEnum(ByVal combo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumValue As [Enum])
        FillComboFromEnum(combo, enumValue, True)
    End Sub

    Public Shared Sub FillComboFromEnum(ByVal combo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal enumValue As [Enum], ByVal setDefaultValue As Boolean)
        combo.Items.Clear()

        Dim arr As System.Array

        arr = [Enum].GetValues(enumValue.GetType())

        For Each val As Object In arr
            combo.Items.Add(val)
        Next val

        If setDefaultValue Then
            combo.Value = enumValue
        End If
    End Sub 'FillComboFromEnum

End Class 'Utilities
End Namespace
