' This is an abstraction of the resulting XML. In your application,
' the intermediate object would probably be a class containing a 
' DataView, DataTable, ArrayList, a collection of Structures or 
' something similar. Its function would be to provide synchronization
' between the XML service and your application's internal architecture.

''' <summary>
''' Class that represents a StockQuote object that is returned from the webservice.
''' </summary>
Public Class StockQuoteData

    ''' <summary>
    ''' Creates a new StockQuoteData content
    ''' </summary>
    ''' <param name="xmlData">The XML data string returned by the webservice</param>
    Public Sub New(ByVal xmlData As String)
        ' Null or empty input leaves every field at its default: empty strings, zero prices and
        ' volume, and Date.MinValue.
        If Not xmlData Is Nothing AndAlso xmlData.Length > 0 Then
            Me.ParseData(xmlData)
        End If
    End Sub

    Private Sub New()
        ' do nothing
    End Sub

    Private Sub ParseData(ByVal xmlData As String)
        ' Element fragment mode accepts text with several top-level elements, not only a
        ' single-rooted document.
        Dim tr As New System.Xml.XmlTextReader(xmlData, System.Xml.XmlNodeType.Element, Nothing)
        ' With no resolver, external DTDs and entities referenced by the response are not fetched.
        tr.XmlResolver = Nothing
        Dim tag As String = String.Empty
        While tr.Read()
            Dim value As String = String.Empty
            Select Case tr.NodeType
                Case System.Xml.XmlNodeType.Element
                    ' tag keeps the most recent start-tag name, so each text node is credited to
                    ' the element opened last.
                    tag = tr.Name
                Case System.Xml.XmlNodeType.Text
                    If tr.HasValue Then
                        value = tr.Value
                    End If
            End Select

            ' Matching is case-insensitive, and tags not listed below are ignored.
            Dim tagName As String = tag.ToLower()
            If value IsNot Nothing AndAlso value.Length > 0 Then
                Select Case tagName
                    Case "symbol"
                        Me._symbol = value
                    Case "name"
                        Me._name = value
                    Case "last"
                        ' A value that fails to parse is skipped, which keeps the previous value
                        ' or zero.
                        Try
                            ' We parse the value instead of trying to change the XML's contents
                            ' since they may be familiar readers and would appreciate a decimal
                            ' value like "25.2" displayed as such in an XmlTextReader.
                            Me._current = Decimal.Parse(value, System.Globalization.CultureInfo.InvariantCulture)
                        Catch innerEx As Exception
                        End Try
                    Case "open"
                        Try
                            Me._open = Decimal.Parse(value, System.Globalization.CultureInfo.InvariantCulture)
                        Catch innerEx As Exception
                        End Try
                    Case "high"
                        Try
                            Me._high = Decimal.Parse(value, System.Globalization.CultureInfo.InvariantCulture)
                        Catch innerEx As Exception
                        End Try
                    Case "low"
                        Try
                            Me._low = Decimal.Parse(value, System.Globalization.CultureInfo.InvariantCulture)
                        Catch innerEx As Exception
                        End Try
                    Case "volume"
                        Try
                            Me._volume = Integer.Parse(value)
                        Catch innerEx As Exception
                        End Try
                    Case "date"
                        Try
                            ' A date that does not parse falls back to today rather than
                            ' Date.MinValue.
                            Me._date = Date.Parse(value)
                        Catch innerEx As Exception
                            Me._date = Date.Today
                        End Try
                    Case "time"
                        ' The time stays as text and is combined with the date only when DateTime
                        ' is read.
                        Me._time = CStr(IIf(value IsNot Nothing AndAlso value.Length > 0, value, Date.Now.ToShortTimeString()))
                End Select
            End If

        End While
    End Sub

    Public ReadOnly Property Symbol() As String
        Get
            Return Me._symbol
        End Get
    End Property
    Public ReadOnly Property Name() As String
        Get
            Return Me._name
        End Get
    End Property
    Public ReadOnly Property CurrentPrice() As Decimal
        Get
            Return Me._current
        End Get
    End Property

    Public ReadOnly Property Open() As Decimal
        Get
            Return Me._open
        End Get
    End Property
    Public ReadOnly Property High() As Decimal
        Get
            Return Me._high
        End Get
    End Property
    Public ReadOnly Property Low() As Decimal
        Get
            Return Me._low
        End Get
    End Property
    Public ReadOnly Property Volume() As Integer
        Get
            Return Me._volume
        End Get
    End Property
    Public ReadOnly Property DateTime() As Date
        Get
            Dim time As Date = New Date
            ' If _time does not parse, zero is added and the result is midnight of _date. For
            ' example, "4:00 PM" adds 16 hours. With no date element, the base is Date.MinValue.
            Try
                time = Date.Parse(Me._time)
            Catch innerEx As Exception
            End Try

            Return Me._date.Add(time.TimeOfDay)
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' For example, symbol "ABC" with price 25.2 gives "ABC: 25.2".
        Return String.Format("{0}: {1}", Me._symbol, Me._current)
    End Function

    Public Shared Function GetWebServiceUnavailableMessage(ByVal pollingInterval As Integer) As String
        ' The quote text's format (placeholders {0} to {6}) was given only the interval, so String.Format always threw; the message names the interval alone.
        Return String.Format("<span style=""font-weight:bold_x003B_"">The web service is not available.</span><br/><span style=""font-weight:normal_x003B_"">Trying again in {0} minute(s).</span><br/>", pollingInterval)

    End Function

    Public Shared Function GetDektopAlertText(ByVal companyName As String, ByVal symbol As String, ByVal current As Decimal, ByVal high As Decimal, ByVal low As Decimal, ByVal volume As Integer, ByVal time As Date) As String
        Dim timeString As String = String.Format("{0} {1}", time.ToShortDateString(), time.ToShortTimeString())
        ' Groups thousands, so 1234567 becomes "1,234,567" in a culture using commas. A volume of
        ' 0 formats as an empty string.
        Dim volumeString As String = volume.ToString("#,###,###")
        ' Placeholders {0} to {6} map, in order, to the array below. The resource labels are
        ' joined into the format string, so they must not contain braces.
        Return String.Format("<span style=""font-weight:bold_x003B_"">{0}<span style=""font-weight:normal_x003B_""> ({1})</span><br/><span style=""font-weight:normal_x003B_"">{6}</span><br/><br/><span style=""font-weight:normal_x003B_"">" & My.Resources.Last & ": ${2}</span><br/><span style=""font-weight:normal_x003B_"">" & My.Resources.High & ": ${3}<br/>" & My.Resources.Low & ": ${4}<br/>" & My.Resources.Volume & ": {5}<br/></span></span><br/>", New Object() {companyName, symbol, current, high, low, volumeString, timeString})

    End Function
    Public Shared Function GetDektopAlertFooterText(ByVal webServiceProvider As String) As String
        ' {0} fills both the link target and its visible text.
        Return String.Format("<span style=""color:Black_x003B_"">" & My.Resources.Courtesy & "</span><br/><span style=""color:Blue_x003B_""><a href=""{0}"">{0}</a></span><br/>", webServiceProvider)
    End Function

    Private _symbol As String = String.Empty
    Private _name As String = String.Empty
    Private _current As Decimal = 0
    Private _open As Decimal = 0
    Private _high As Decimal = 0
    Private _low As Decimal = 0
    Private _volume As Integer = 0
    Private _date As Date = Date.MinValue
    Private _time As String = String.Empty

    Private Shared testData As StockQuoteData = Nothing

End Class
