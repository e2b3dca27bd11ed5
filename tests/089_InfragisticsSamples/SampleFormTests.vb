' Tests the Code 39 barcode sample, whose buttons set new data on the barcode and whose list box
' logs the barcode's events. Loading sets eight upper-case hex characters without logging
' anything. Each button click is checked against the exact log lines it adds.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_SetsUpperCaseDataWithoutLoggingIt()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()

            Dim barcode = Find(Of UltraCode39Barcode)(form, "Barcode")
            ' Only upper-case hex is allowed, and the load-time data change must not reach the
            ' event log.
            Assert.Matches("^[0-9A-F]{8}$", barcode.Data)
            Assert.Empty(Find(Of ListBox)(form, "lbEvents").Items)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ValidButton_LogsDataChangedOnly()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Asserted right after the click, with no message pumping, so the log line must be
            ' added during PerformClick itself.
            Find(Of UltraButton)(form, "btnValid").PerformClick()

            Dim barcode = Find(Of UltraCode39Barcode)(form, "Barcode")
            Dim events = Find(Of ListBox)(form, "lbEvents").Items
            Assert.Equal(1, events.Count)
            ' One line per event, as "DataChanged Event: " followed by the data and a trailing
            ' space.
            Assert.Equal(String.Format("DataChanged Event: {0} ", barcode.Data), events(0))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InvalidButton_LogsDataChangedAndErrorMessageForLowerCase()
        Dim form As New SampleForm()
        Try
            form.Show()
            Find(Of UltraButton)(form, "btnInvalid").PerformClick()

            Dim data = Find(Of UltraCode39Barcode)(form, "Barcode").Data
            Dim events = Find(Of ListBox)(form, "lbEvents").Items
            Assert.Equal(String.Format("DataChanged Event: {0} ", data), events(0))
            ' Eight digits (no hex letter) hold no lower case and are valid Code 39 data.
            If data.Any(Function(c) Char.IsLower(c)) Then
                Assert.Equal(2, events.Count)
                ' The error line starts with the same data and " - ", and the message after it is
                ' not checked.
                Assert.StartsWith(String.Format("ErrorMessageDisplaying Event: {0} - ", data), CStr(events(1)))
            Else
                Assert.Equal(1, events.Count)
            End If
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClearButton_EmptiesLogAndKeepsData()
        Dim form As New SampleForm()
        Try
            form.Show()
            Find(Of UltraButton)(form, "btnValid").PerformClick()
            Dim data = Find(Of UltraCode39Barcode)(form, "Barcode").Data

            ' Clear empties only the log, and the barcode keeps the data set by the Valid click.
            Find(Of UltraButton)(form, "btnClear").PerformClick()

            Assert.Empty(Find(Of ListBox)(form, "lbEvents").Items)
            Assert.Equal(data, Find(Of UltraCode39Barcode)(form, "Barcode").Data)
        Finally
            form.Close()
        End Try
    End Sub

End Class
