/*
 * Client proxy for a SOAP web service with three operations. Each operation is exposed as a
 * blocking call plus a Begin/End pair built on SoapHttpClientProtocol. The blocking form sends its
 * arguments through Invoke and casts the first element of the returned array, the operation's
 * return value, to Message. The Begin form starts the same request, and the End form, given that
 * request's IAsyncResult, finishes it the same way. The constructor sets a default endpoint, which
 * a caller may replace through Url before calling, as ExceptionManager does.
 */
namespace Infragistics.Diagnostics.DiagnosticsWebService
{
	using System.Diagnostics;
	using System.Xml.Serialization;
	using System;
	using System.Web.Services.Protocols;
	using System.ComponentModel;
	using System.Web.Services;
	
	/// <remarks/>
	[System.Web.Services.WebServiceBindingAttribute( Name = @"IssueReporterSoap", Namespace = @"http://www.vendor.example/scripts/ws/IssueReporter" )]
	[DebuggerStepThrough()]
	[DesignerCategory( "code" )]
	[ToolboxItem( false )]
	public class IssueReporter : SoapHttpClientProtocol
	{
		/// <remarks/>
		public IssueReporter()
		{
			// Default endpoint, which holds only until a caller assigns Url;
			// ExceptionManager.CallDiagnosticsWebService replaces it with an address it resolves
			// at run time.
			this.Url = "http://reports.example/igWeb/scripts/WS/IssueReporter.asmx";
		}

		/// <remarks/>
		[SoapDocumentMethod( "http://www.vendor.example/scripts/ws/IssueReporter/RetrieveApplicationID", RequestNamespace = @"http://www.vendor.example/scripts/ws/IssueReporter", ResponseNamespace = @"http://www.vendor.example/scripts/ws/IssueReporter", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped )]
		public Message RetrieveApplicationID( string applicationName )
		{
			// The name given to Invoke selects the method whose SoapDocumentMethod attribute
			// supplies the action and namespaces; the argument array must follow the parameter
			// order.
			return ( ( Message ) ( this.Invoke( "RetrieveApplicationID", new object[]{applicationName} )[ 0 ] ) );
		}

		/// <remarks/>
		public System.IAsyncResult BeginRetrieveApplicationID( string applicationName, System.AsyncCallback callback, object asyncState )
		{
			return this.BeginInvoke( "RetrieveApplicationID", new object[]{applicationName}, callback, asyncState );
		}

		/// <remarks/>
		public Message EndRetrieveApplicationID( System.IAsyncResult asyncResult )
		{
			// Must receive the IAsyncResult returned by BeginRetrieveApplicationID; a fault raised
			// by the call is thrown here rather than from the Begin call.
			return ( ( Message ) ( this.EndInvoke( asyncResult )[ 0 ] ) );
		}
		
		/// <remarks/>
		[SoapDocumentMethod( "http://www.vendor.example/scripts/ws/IssueReporter/SubmitApplicationDiagnosticReport", RequestNamespace = @"http://www.vendor.example/scripts/ws/IssueReporter", ResponseNamespace = @"http://www.vendor.example/scripts/ws/IssueReporter", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped )]
		public Message SubmitApplicationDiagnosticReport( int applicationID, Message message )
		{
			// applicationID and message are sent in this order as the children of the wrapped
			// request element.
			return ( ( Message ) ( this.Invoke( "SubmitApplicationDiagnosticReport", new object[]{applicationID, message} )[ 0 ] ) );
		}

		/// <remarks/>
		public System.IAsyncResult BeginSubmitApplicationDiagnosticReport( int applicationID, Message message, System.AsyncCallback callback, object asyncState )
		{
			return this.BeginInvoke( "SubmitApplicationDiagnosticReport", new object[]{applicationID, message}, callback, asyncState );
		}

		/// <remarks/>
		public Message EndSubmitApplicationDiagnosticReport( System.IAsyncResult asyncResult )
		{
			return ( ( Message ) ( this.EndInvoke( asyncResult )[ 0 ] ) );
		}

		/// <remarks/>
		[SoapDocumentMethod( "http://www.vendor.example/scripts/ws/IssueReporter/SubmitIssueReport", RequestNamespace = @"http://www.vendor.example/scripts/ws/IssueReporter", ResponseNamespace = @"http://www.vendor.example/scripts/ws/IssueReporter", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped )]
		public Message SubmitIssueReport( int applicationID, Message message )
		{
			// Same shape as SubmitApplicationDiagnosticReport; only the operation name and SOAP
			// action differ.
			return ( ( Message ) ( this.Invoke( "SubmitIssueReport", new object[]{applicationID, message} )[ 0 ] ) );
		}

		/// <remarks/>
		public System.IAsyncResult BeginSubmitIssueReport( int applicationID, Message message, System.AsyncCallback callback, object asyncState )
		{
			return this.BeginInvoke( "SubmitIssueReport", new object[]{applicationID, message}, callback, asyncState );
		}

		/// <remarks/>
		public Message EndSubmitIssueReport( System.IAsyncResult asyncResult )
		{
			// Must receive the IAsyncResult returned by BeginSubmitIssueReport.
			return ( ( Message ) ( this.EndInvoke( asyncResult )[ 0 ] ) );
		}
	}
}
