' Calls a SOAP stock-quote service for one symbol and delivers the XML reply through the
' QuoteCompleted event. GetQuoteAsync starts at most one tracked request at a time.
' OnGetQuoteOperationCompleted updates the pending state and raises the event.
' QuoteCompletedEventArgs turns the raw results into a StockQuoteData or an exception. CancelAsync
' frees the proxy for a new request before the cancelled one has finished.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class QuoteCompletedEventArgs : Inherits AsyncCompletedEventArgs
    Private _results() As Object
    Private _exception As Exception = Nothing

    Friend Sub New(ByVal results() As Object, ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        _results = results
    End Sub

    ''' <summary>
    ''' RaiseExceptionIfNecessary throws when the call failed or was cancelled; the exception is
    ''' kept in _exception and Nothing is returned instead.
    ''' </summary>
    Private ReadOnly Property Result() As String
        Get
            Try
                Me.RaiseExceptionIfNecessary()
            Catch ex As Exception
                _exception = ex
                Return Nothing
            End Try

            ' The first result holds the service's XML reply as a string.
            Return CType(_results(0), [String])
        End Get
    End Property

    Public ReadOnly Property Data() As StockQuoteData
        Get
            Dim result As String = Me.Result
            If result Is Nothing Then
                Return Nothing
            Else
                ' A new StockQuoteData is parsed on each read of Data; an empty reply yields one
                ' holding only default values.
                Return New StockQuoteData(result)
            End If
        End Get
    End Property

    Public ReadOnly Property Exception() As Exception
        Get
            ' Reading Result is what fills _exception, so it must happen before the field is
            ' returned.
            Dim result As String = Me.Result
            Return Me._exception
        End Get
    End Property

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.42"), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Web.Services.WebServiceBindingAttribute(Name:="StockQuoteSoap", [Namespace]:="http://www.webserviceX.NET/")> _
Public Class StockQuoteWebProxy : Inherits SoapHttpClientProtocol

    Private GetQuoteOperationCompleted As System.Threading.SendOrPostCallback

    Private _symbol As String = String.Empty
    Private _requestPending As Boolean = False
    Private _requestsOutstanding As Integer = 0

    ''' <summary>
    ''' Constructor for the SoapHttpClientProtocol
    ''' </summary>
    ''' <param name="symbol">The symbol to retrieve a stock quote for.</param>
    Public Sub New(ByVal symbol As String)
        MyBase.New()
        Me._symbol = symbol
        Me.Url = "http://webservicex.net/stockquote.asmx"
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.webserviceX.NET/GetQuote", RequestNamespace:="http://www.webserviceX.NET/", ResponseNamespace:="http://www.webserviceX.NET/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetQuote(ByVal symbol As String) As String
        ' This call sends the symbol passed in, while GetQuoteAsync sends the one given to the
        ' constructor.
        Dim results() As Object = Me.Invoke("GetQuote", New Object() {symbol})
        Return CType(results(0), [String])
    End Function

    Public Overloads Function GetQuoteAsync() As Boolean
        Return Me.GetQuoteAsync(Nothing)
    End Function

    Public Overloads Function GetQuoteAsync(ByVal userState As Object) As Boolean
        ' Returns False without sending while a request is pending; RequestPending reports the
        ' same flag.
        If _requestPending Then
            Return False
        End If

        If (Me.GetQuoteOperationCompleted Is Nothing) Then
            ' The delegate is created once and reused for every later request.
            Me.GetQuoteOperationCompleted = New System.Threading.SendOrPostCallback(AddressOf Me.OnGetQuoteOperationCompleted)
        End If

        _requestPending = True
        _requestsOutstanding += 1
        ' InvokeAsync returns at once; completion comes back through OnGetQuoteOperationCompleted
        ' on the synchronization context that was current when this was called.
        Me.InvokeAsync("GetQuote", New Object() {Me._symbol}, Me.GetQuoteOperationCompleted, userState)
        Return True
    End Function

    Private Sub OnGetQuoteOperationCompleted(ByVal arg As Object)
        ' The flag is cleared before QuoteCompleted is raised, so a handler can start the next
        ' request. A cancelled request completing while a later one still runs leaves it set.
        Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
        If _requestsOutstanding > 0 Then
            _requestsOutstanding -= 1
        End If
        ' Example: request A starts (count 1) and is cancelled, then B starts (count 2, pending).
        ' A's cancelled completion drops the count to 1 and keeps the flag. B's completion drops
        ' it to 0 and clears it.
        If Not invokeArgs.Cancelled OrElse _requestsOutstanding = 0 Then
            _requestPending = False
        End If

        RaiseEvent QuoteCompleted(Me, New QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub

    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)

        ' The outstanding count is not reduced here; it drops only when the cancelled call's
        ' completion arrives.
        _requestPending = False
    End Sub

    Public Event QuoteCompleted As QuoteCompletedHandler

    Public ReadOnly Property RequestPending() As Boolean
        Get
            Return _requestPending
        End Get
    End Property

    Public ReadOnly Property ProviderName() As String
        Get
            Return "http://www.webservicex.net"
        End Get
    End Property

    Public ReadOnly Property Symbol() As String
        Get
            Return _symbol
        End Get
    End Property

End Class
