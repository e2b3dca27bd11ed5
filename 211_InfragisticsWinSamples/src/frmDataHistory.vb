' Shows a list of stock quotes as a details table, in a window titled with the first quote's name
' and symbol. The constructor stores the list before the designer builds the controls.
' InitializeUI then runs, once those controls exist, to build the columns and add one row per
' quote, sorted newest first by quote time.
Imports Infragistics.Win.UltraWinListView
Imports System.Globalization

Public Class frmDataHistory

    Private data As List(Of StockQuoteData) = Nothing

    Public Sub New(ByVal data As List(Of StockQuoteData))
        Me.data = data

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeUI()
    End Sub

    Private Sub InitializeUI()
        ' With no quotes, the form keeps its designer title and columns.
        If data Is Nothing OrElse data.Count = 0 Then
            Return
        End If

        Me.Text = String.Format(My.Resources.DataHistory, data(0).Name, data(0).Symbol)
        Me.UltraListView1.SubItemColumns.Clear()
        Me.UltraListView1.View = UltraListViewStyle.Details
        Dim format As CultureInfo = CultureInfo.GetCultureInfo("en-US")

        With Me.UltraListView1.MainColumn
            .Text = My.Resources.QuoteTime
            .DataType = GetType(DateTime)
            .Format = format.DateTimeFormat.SortableDateTimePattern
            .Sorting = Infragistics.Win.UltraWinListView.Sorting.Descending
        End With

        With Me.UltraListView1.SubItemColumns.Add(My.Resources.Price)
            .DataType = GetType(Decimal)
            .Format = "$#.00"
        End With

        With Me.UltraListView1.SubItemColumns.Add(My.Resources.High)
            .DataType = GetType(Decimal)
            .Format = "$#.00"
        End With

        With Me.UltraListView1.SubItemColumns.Add(My.Resources.Low)
            .DataType = GetType(Decimal)
            .Format = "$#.00"
        End With

        With Me.UltraListView1.SubItemColumns.Add(My.Resources.Volume)
            .DataType = GetType(Int32)
            .Format = "#,###,###"
        End With

        ' The upper bound is Count - 1, so 3 quotes give slots 0 to 2, all added in one AddRange
        ' call.
        Dim items() As UltraListViewItem = New UltraListViewItem(data.Count - 1) {}
        For i As Int32 = 0 To data.Count - 1
            Dim item As StockQuoteData = data(i)
            ' The subitem order must match the columns added above: price, high, low, volume.
            Dim subitems() As Object = New Object() {item.CurrentPrice, item.High, item.Low, item.Volume}
            items(i) = New UltraListViewItem(item.DateTime, subitems)
        Next
        Me.UltraListView1.Items.AddRange(items)
    End Sub
End Class
