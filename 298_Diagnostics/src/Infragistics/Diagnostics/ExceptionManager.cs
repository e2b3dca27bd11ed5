/*
 * Catches unhandled exceptions in a Windows Forms application and lets code raise assertions,
 * showing dialogs and building a diagnostic report as text and as XML. Initialize stores the
 * application name and license and subscribes to AppDomain.UnhandledException and
 * Application.ThreadException. Both handlers funnel into HandleException, and Assert takes a
 * similar dialog path for an assertion. Each path first records the time and the message, stack
 * trace or exception in static fields, which the text builders read. It clears the message, stack
 * trace and exception in a finally block once the dialogs close, so these fields describe the
 * current failure only while the dialogs are open. CallDiagnosticsWebService either submits the
 * XML through IssueReporter or, when upload is disabled or fails, copies the text report to the
 * clipboard and tells the user.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Resources;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using Infragistics.Shared;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Diagnostics.DiagnosticsWebService;

namespace Infragistics.Diagnostics
{
	/// <summary>
	/// Use this class to handle unhandled exceptions in Windows Forms applications. 
	/// </summary>
	public class ExceptionManager
	{
		/// <summary>
		/// Set by Initialize and written into the text report, the XML report and the success
		/// message.
		/// </summary>
		static private string _applicationName;
		/// <summary>
		/// Taken when Assert or HandleException starts; every report timestamp comes from it, and
		/// it is not reset afterwards.
		/// </summary>
		static private DateTime _currentDateTime;
		static private ReportingModeOptions _reportingMode					= ReportingModeOptions.DisplayDialogsAutoReportUploadEnabled;
		/// <summary>
		/// Assert does nothing until Initialize has completed; HandleException does not read this
		/// flag.
		/// </summary>
		static private bool _initialized									= false;
		static private UltraLicense _license								= null;

		#region Data Members for Exception Handling

		/// <summary>
		/// Empty outside an active Assert; HandleException also resets it so an exception report
		/// carries no assertion text.
		/// </summary>
		static private string _assertMessage								= String.Empty;
		/// <summary>
		/// Captured inside Assert and null otherwise; the assertion builders call ToString on it,
		/// so they need an assertion in progress.
		/// </summary>
		static private StackTrace _assertStackTrace							= null;
		/// <summary>
		/// Null during an assertion; GetBodyTextForException writes its failure details only when
		/// this is set.
		/// </summary>
		static private Exception _exception									= null;

		#endregion ( Data Members for Exception Handling )

		/// <summary>
		/// Address passed into the manual-report and send-error messages.
		/// </summary>
		private static string BETA_EMAIL_FOR_MANUAL_REPORTS					= "ApplicationDiagnostics-Beta@vendor.example";

		#region Enums

#pragma warning disable 1591
		/// <summary>
		/// Passed to OptionalInfoDialog so it knows which kind of failure it is collecting details
		/// for.
		/// </summary>
		internal enum ExceptionType
		{
			Exception,
			Assertion
		}

		/// <summary>
		/// Reporting mode of the ExceptionManager.
		/// </summary>
		public enum ReportingModeOptions
		{
			/// <summary>
			/// The Report Uploader is automatically called when a report is generated.
			/// </summary>
			DisplayDialogsAutoReportUploadEnabled,
			/// <summary>
			/// The report is not uploaded; its text is copied to the clipboard and the user is told to send it manually.
			/// </summary>
			DisplayDialogsAutoReportUploadDisabled,
		}
#pragma warning restore 1591

		#endregion ( Enums )

		#region Properties

		/// <summary>
		/// Specifies the report upload mode.
		/// </summary>
		public static ReportingModeOptions ReportingMode
		{
			get
			{
				return _reportingMode;
			}
			set
			{
				_reportingMode = value;
			}
		}

		/// <summary>
		/// True only in the upload-enabled mode; in the disabled mode CallDiagnosticsWebService
		/// makes no network request at all.
		/// </summary>
		private static bool ShouldCallWebService
		{
			get
			{
				return _reportingMode == ReportingModeOptions.DisplayDialogsAutoReportUploadEnabled;
			}
		}

		#endregion ( Properties )

		#region Internal code used to set report contents.

		internal static string ApplicationName
		{
			get
			{
				return _applicationName;
			}
		}

		internal static string AssertMessage
		{
			get
			{
				return _assertMessage;
			}
		}

		internal static Exception Exception
		{
			get
			{
				return _exception;
			}
		}

		internal static UltraLicense License
		{
			get
			{
				return _license;
			}
		}

		#endregion ( Internal properties )

		/// <summary>
		/// Internal constructor; every member is static, so nothing outside the assembly can create
		/// an instance.
		/// </summary>
		internal ExceptionManager() {}

		#region Initialize method

		/// <summary>
		/// Initializes the ExceptionManager.
		/// </summary>
		/// <param name="applicationName">Name of the application.</param>
		/// <param name="license">License used with the application.</param>
		public static void Initialize( string applicationName, UltraLicense license )
		{
			// Check for the call stack
			if ( !DisposableObject.HasSamePublicKey( new StackTrace().GetFrame( 1 ).GetMethod().DeclaringType ) )
				return;

			// A null license leaves the manager uninitialized: no handlers are hooked and Assert
			// stays a no-op.
			if (null == license)
                return;

			object productStatus = license.ProductInfo.Status;
 
			_applicationName = applicationName;
			_license = license;

			// Each successful call adds another subscription to both events; nothing here guards
			// against a second call.
			AppDomain.CurrentDomain.UnhandledException += new UnhandledExceptionEventHandler( OnUnhandledException );
			Application.ThreadException += new System.Threading.ThreadExceptionEventHandler( OnThreadException );

			// Set last, so Assert stays inert if anything above throws.
			_initialized = true;
		}

		#endregion ( Initialize method )

		#region Assert method

		/// <summary>
		/// Displays a Report assertion error dialog, allowing the user to enter information about the error.
		/// </summary>
		/// <param name="condition">true to prevent the assertion dialog from being displayed. false to display the assertion dialog.</param>
		/// <param name="message">A message to be displayed in the assertion dialog.</param>
		public static void Assert(bool condition, string message)
		{
			// Ignored before a successful Initialize.
			if ( ! _initialized )
				return;
			
			// A true condition means the check passed; a null, empty or whitespace-only message
			// also suppresses the dialog, so Assert(false, " ") shows nothing.
			if ( condition || null == message || message.Trim().Length == 0 )
				return;

			// State is recorded before any dialog opens so the report builders can read it while
			// the dialogs are shown.
			_currentDateTime = DateTime.Now;
			_assertMessage = message;
			_assertStackTrace = new StackTrace();
			// Cleared so the report describes an assertion rather than a leftover exception.
			_exception = null;

			try
			{
				DialogResult result;

				// Cancelling the first dialog ends the assertion, while cancelling the
				// optional-info dialog loops back to the first one; the user leaves only by
				// cancelling the first dialog or accepting the second.
				do
				{
					AssertionDialog dlg = new AssertionDialog();
					result = dlg.ShowDialog();
					// A form shown with ShowDialog is not disposed when it closes, so each one is
					// disposed here.
					dlg.Dispose();

					if ( result != DialogResult.OK )
						return;

					OptionalInfoDialog optInfoDlg = new OptionalInfoDialog( ExceptionType.Assertion );
					result = optInfoDlg.ShowDialog();
					optInfoDlg.Dispose();
				} 
				while ( result != DialogResult.OK );
			}
			finally
			{
				// Runs even if a dialog throws; _currentDateTime is left as it was.
				_assertMessage = String.Empty;
				_assertStackTrace = null;
				_exception = null;
			}
		}

		#endregion ( Assert method )

		#region HandleException method

		/// <summary>
		/// Handler to handle exceptions. Displays an error dialog with the description of the exception.
		/// </summary>
		/// <param name="e">Exception.</param>
		/// <returns>True if the exception was handled.</returns>
		public static bool HandleException(Exception e)
		{
			// Check for the call stack
			if (!DisposableObject.HasSamePublicKey(new StackTrace().GetFrame(1).GetMethod().DeclaringType))
				return false;

			// A null exception, as when UnhandledException carries an object that is not an
			// Exception, skips the dialogs and exits at once.
			if ( null != e )
			{
				_currentDateTime = DateTime.Now;
				_assertMessage = String.Empty;
				_exception = e;
				try
				{
					DialogResult result;
					do
					{
						ExceptionDialog dlg = new ExceptionDialog();
						result = dlg.ShowDialog();
						dlg.Dispose();
						// Returning false still runs the finally block below, so the application
						// exits on this path too.
						if (result != DialogResult.OK)
							return false;

						OptionalInfoDialog optInfoDlg = new OptionalInfoDialog(ExceptionType.Exception);
						result = optInfoDlg.ShowDialog();
						optInfoDlg.Dispose();
					}
					while (result != DialogResult.OK);
				}
				finally
				{
					_assertMessage = String.Empty;
					_assertStackTrace = null;
					_exception = null;

					// Unsubscribing before Application.Exit stops any further exception during
					// shutdown from reaching this method through these handlers.
					AppDomain.CurrentDomain.UnhandledException -= new UnhandledExceptionEventHandler(OnUnhandledException);
					Application.ThreadException -= new System.Threading.ThreadExceptionEventHandler(OnThreadException);
					Application.Exit();
				}
			}
			else
				Application.Exit();

			// True after the dialogs complete or for a null exception; false after a failed caller
			// check or a cancel on the first dialog.
			return true;
		}

		#endregion ( HandleException method )

		#region Event handlers

		private static void OnThreadException(object sender, System.Threading.ThreadExceptionEventArgs e)
		{
			// The caller frame that HandleException inspects is this handler, which is declared in
			// ExceptionManager itself.
			HandleException(e.Exception);
		}

		private static void OnUnhandledException(object sender, UnhandledExceptionEventArgs e)
		{
			// The as cast yields null for a non-Exception object, which sends it to the exit-only
			// branch.
			HandleException(e.ExceptionObject as Exception);
		}

		#endregion ( Event handlers )

		#region Text Generation methods

		#region AddCommonBodyText method

		/// <summary>
		/// ExceptionManager uses this to retrieve contents of additional information for email body.
		/// </summary>
		/// <param name="email">User email.</param>
		/// <param name="companyName">Company name.</param>
		/// <param name="additionalInfo">Additional info.</param>
		/// <param name="userName">User name.</param>
		/// <param name="productKey">ProductKey.</param>
		private static void AddCommonBodyText( StringBuilder sb, string email, string companyName, string additionalInfo, string userName, string productKey )
		{
			// Appends, in order, the timestamp, the environment block, the application block and,
			// when any user field is non-empty, the user-info block; callers write the report type
			// before it and the failure details after it.
			sb.Append( Environment.NewLine );

			sb.Append( "Generated At: " );
			sb.Append( GetGeneratedAtText() );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			sb.Append( "Environment Info" );
			sb.Append( Environment.NewLine );
			sb.Append( "----------------------------------" );
			sb.Append( Environment.NewLine );
			sb.Append( GetEnvironmentInfoText( true ) );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			sb.Append( "Application Info" );
			sb.Append( Environment.NewLine );
			sb.Append( "----------------------------------" );
			sb.Append( Environment.NewLine );
			sb.Append( GetApplicationInfoText( true ) );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			string additionalUserInfo = GetAdditionalUserInfoText( email, companyName, additionalInfo, userName, productKey );
			// GetAdditionalUserInfoText returns an empty string when all five fields are blank, so
			// the whole block is omitted.
			if ( additionalUserInfo != String.Empty )
			{
				sb.Append( additionalUserInfo );
				sb.Append( Environment.NewLine );
			}
		}

		#endregion ( AddCommonBodyText method )

		#region DisplayReportReady method

		/// <summary>
		/// Shown when upload is disabled, after CallDiagnosticsWebService has already put the
		/// report text on the clipboard.
		/// </summary>
		private static void DisplayReportReady()
		{
			StringBuilder sb = new StringBuilder();
			sb.Append( SR.GetString( "LM_DisplayReportReady1" ) );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );
			sb.Append( SR.GetString( "LM_DisplayReportReady2", BETA_EMAIL_FOR_MANUAL_REPORTS ) );

			UltraMessageBoxManager.Show( sb.ToString(), SR.GetString( "LM_DisplayReportReady_Title" ), MessageBoxButtons.OK, MessageBoxIcon.Asterisk );
		}

		#endregion ( DisplayReportReady method )

		#region DisplaySendError method

		/// <summary>
		/// Shown after a failed upload, once the text report has been copied to the clipboard.
		/// </summary>
		private static void DisplaySendError()
		{
			StringBuilder sb = new StringBuilder();
			sb.Append( SR.GetString( "LM_DisplaySendError1" ) );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );
			sb.Append( SR.GetString( "LM_DisplaySendError2" ) );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );
			sb.Append( SR.GetString( "LM_DisplaySendError3", BETA_EMAIL_FOR_MANUAL_REPORTS ) );

			UltraMessageBoxManager.Show( sb.ToString(), SR.GetString( "LM_DisplaySendError_Title" ), MessageBoxButtons.OK, MessageBoxIcon.Exclamation );
		}

		#endregion ( DisplaySendError method )

		#region DisplaySendSuccess method

		/// <summary>
		/// Names the application stored by Initialize in the message.
		/// </summary>
		private static void DisplaySendSuccess()
		{
			StringBuilder sb = new StringBuilder();
			sb.Append( SR.GetString( "LM_DisplaySendSuccess1" ) );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );
			sb.Append( SR.GetString( "LM_DisplaySendSuccess2", _applicationName ) );

			UltraMessageBoxManager.Show( sb.ToString(), SR.GetString( "LM_DisplaySendSuccess_Title" ), MessageBoxButtons.OK, MessageBoxIcon.Asterisk );
		}

		#endregion ( DisplaySendSuccess method )

		#region GetAdditionalUserInfoText method

		internal static string GetAdditionalUserInfoText( string email, string companyName, string additionalInfo, string userName, string productKey )
		{
			// Null and empty are treated alike; with all five blank, the result is an empty
			// string, not a header with no entries.
			if ( ( email == null || email == string.Empty )
				&& ( companyName == null || companyName == string.Empty )
				&& ( additionalInfo == null || additionalInfo == string.Empty )
				&& ( userName == null || userName == string.Empty )
				&& ( productKey == null || productKey == string.Empty ) )
				return string.Empty;

			StringBuilder sb = new StringBuilder();
			sb.Append( "Additional User Info" );
			sb.Append( Environment.NewLine );
			sb.Append( "----------------------------------" );
			sb.Append( Environment.NewLine );

			// Only non-blank fields get a line; for example, with only companyName set to "X", the
			// result is the header, the rule and "Company Name: X".
			if ( email != null && email != string.Empty )
			{
				sb.Append( "Email: " );
				sb.Append( email );
				sb.Append( Environment.NewLine );
			}
			if ( companyName != null && companyName != string.Empty )
			{
				sb.Append( "Company Name: " );
				sb.Append( companyName );
				sb.Append( Environment.NewLine );
			}
			if ( additionalInfo != null && additionalInfo != string.Empty )
			{
				sb.Append( "Additional Info: " );
				sb.Append( additionalInfo );
				sb.Append( Environment.NewLine );
			}
			if ( userName != null && userName != string.Empty )
			{
				sb.Append( "User Name: " );
				sb.Append( userName );
				sb.Append( Environment.NewLine );
			}
			if ( productKey != null && productKey != string.Empty )
			{
				sb.Append( "Product Key: " );
				sb.Append( productKey );
				sb.Append( Environment.NewLine );
			}

			return sb.ToString();
		}

		#endregion ( GetAdditionalUserInfoText method )

		#region GetApplicationInfoText method

		/// <summary>
		/// ExceptionManager uses this to retrieve contents of application information for email body.
		/// </summary>
		/// <param name="useMultipleLines">if true, the delimiter will be Environment.NewLine. If false, the string is delimited using ", "</param>
		private static string GetApplicationInfoText(bool useMultipleLines)
		{
			// Only called with true in this file; the ", " form would give a single-line list.
			string delimiter = useMultipleLines ? Environment.NewLine : ", ";

			StringBuilder sb = new StringBuilder();
			sb.Append( "Name: " );
			sb.Append( _applicationName );
			sb.Append( delimiter );

			sb.Append( "Infragistics Shared Assembly Version: " );
			// Repeats the AssemblyVersion text literally rather than reading it from the assembly.
			sb.Append( "20.2.20202.14" );
			sb.Append( delimiter );
			
			return sb.ToString();
		}

		#endregion ( GetApplicationInfoText method )

		#region GetDiagnosticsWebServiceURL method

		private static string GetDiagnosticsWebServiceURL()
		{
			// Requests a redirecting address; WebRequest follows HTTP redirects, so ResponseUri is
			// the final address, and that becomes the service endpoint.
			System.Net.WebRequest request = System.Net.WebRequest.CreateDefault( new Uri( @"http://www.vendor.example/scripts/redirects.aspx?ID=WSISRPTR" ) );

			try
			{
				using ( System.Net.WebResponse response = request.GetResponse() )
					return response.ResponseUri.AbsoluteUri;
			}
			catch ( Exception )
			{
				// Any failure yields an empty string, which CallDiagnosticsWebService treats as a
				// failed upload.
				return string.Empty;
			}
		}

		#endregion ( GetDiagnosticsWebServiceURL method )

		#region GetEnvironmentInfoText method

		/// <summary>
		/// ExceptionManager uses this to retrieve contents of environment information for email body.
		/// </summary>
		/// <param name="useMultipleLines">if true, the delimiter will be Environment.NewLine. If false, the string is delimited using ", "</param>
		private static string GetEnvironmentInfoText(bool useMultipleLines)
		{
			string delimiter = useMultipleLines ? Environment.NewLine : ", ";

			StringBuilder sb = new StringBuilder();
			sb.Append( "Platform: ");
			sb.Append(Environment.OSVersion.Platform.ToString()); 
			sb.Append( delimiter );

			sb.Append( "Version: " );
			sb.Append( Environment.OSVersion.Version.ToString() ); 
			sb.Append( delimiter );

			sb.Append( "Working Set: " );
			sb.Append( Environment.WorkingSet.ToString() ); 
			sb.Append( delimiter );

			sb.Append( "CLR Version: " );
			// No delimiter follows the last entry, unlike GetApplicationInfoText;
			// AddCommonBodyText adds the line breaks itself.
			sb.Append( Environment.Version ); 

			return sb.ToString();
		}

		#endregion ( GetEnvironmentInfoText method ) 

		#region GetGeneratedAtText method

		private static string GetGeneratedAtText()
		{
			StringBuilder sb = new StringBuilder();
			// The long date and time forms follow the current culture, so the text differs between
			// machines.
			sb.Append( _currentDateTime.ToLongDateString() );
			sb.Append( "   ");
			sb.Append( _currentDateTime.ToLongTimeString() );
			sb.Append( "  on  Machine: " );
			sb.Append( System.Environment.MachineName );

			return sb.ToString();
		}

		#endregion ( GetGeneratedAtText method )

		#endregion ( Text Generation methods )

		#region Internal methods

		/// <summary>
		/// Returns true only when the service answers ResponseSuccess. An empty reportXml, which is
		/// what CreateReportXml returns on failure, gives false with no dialog and no clipboard
		/// change.
		/// </summary>
		internal static bool CallDiagnosticsWebService( string reportXml, string reportText )
		{
			bool succeeded = false;

			if ( reportXml != string.Empty )
			{
				if ( ShouldCallWebService )
				{
					try
					{
						string webServiceURL = GetDiagnosticsWebServiceURL();
						// An empty address counts as a failure: succeeded stays false, so the clipboard
						// and message steps below still run.
						if (webServiceURL != string.Empty)
						{
							IssueReporter reporter = new IssueReporter();
							reporter.Url = webServiceURL;
							Message message = new Message();
							message.MessageType = MessageTypes.Request;
							message.ContentType = "xml";
							message.Text = new string[]
										   {
											   reportXml
										   };
							// The application ID is fixed at 1; RetrieveApplicationID is not
							// called on this path.
							Message response = reporter.SubmitApplicationDiagnosticReport( 1, message );
							// Any reply type other than ResponseSuccess counts as a failure.
							succeeded = ( response.MessageType == MessageTypes.ResponseSuccess );
						}
					}
					catch ( Exception )
					{
						succeeded = false;
					}

					if ( !succeeded )
					{
						// Passing true asks for the data to stay on the clipboard after the
						// application exits, since HandleException exits right after its dialogs.
						Clipboard.SetDataObject( reportText, true );
						DisplaySendError();
					}
					else
						DisplaySendSuccess();
				}
				else
				{
					Clipboard.SetDataObject( reportText, true );
					DisplayReportReady();
				}
			}

			return succeeded;
		}

		internal static string CreateReportXml( Exception e, string assertMessage, string email, string companyName, string additionalInfo, string userName, string productKey )
		{
			// Any exception thrown while building the report returns an empty string, which tells
			// CallDiagnosticsWebService there is nothing to send.
			try
			{
				StringBuilder sb = new StringBuilder();
				StringWriter sw = new StringWriter( sb );
				XmlTextWriter writer = new XmlTextWriter( sw );

				// A StringWriter reports UTF-16, so the declaration written here names that
				// encoding.
				writer.WriteStartDocument();
				writer.WriteStartElement( "InfragisticsApplicationDiagnosticsReport" );
				writer.WriteAttributeString( "Version", "1.0" );

				// The report type depends only on whether e is null; assertMessage plays no part
				// in this choice.
				if ( e != null )
					writer.WriteElementString( "Type", "Exception" );
				else
					writer.WriteElementString( "Type", "Assertion" );

				// Written as a fixed literal; Environment.Version, which the text report uses, is
				// not read here.
				writer.WriteElementString( "CLRVersion", "CLR2" );
				writer.WriteStartElement( "GeneratedAt" );
				// Uses the short date form, while the text report uses the long one.
				writer.WriteElementString( "Date", _currentDateTime.ToShortDateString() );
				writer.WriteElementString( "Time", _currentDateTime.ToLongTimeString() );
				writer.WriteEndElement();

				writer.WriteStartElement( "EnvironmentInfo" );
				writer.WriteElementString( "Platform", Environment.OSVersion.Platform.ToString() );
				writer.WriteElementString( "OsVersion", Environment.OSVersion.Version.ToString() );
				writer.WriteElementString( "MachineName", Environment.MachineName );
				writer.WriteEndElement();

				writer.WriteStartElement( "ApplicationInfo" );
				writer.WriteElementString( "Name", _applicationName );
				writer.WriteElementString( "InfragisticsSharedVersion", "20.2.20202.14" );
				writer.WriteEndElement();

				if ( e != null )
				{
					writer.WriteStartElement( "ExceptionInfo" );
					writer.WriteElementString( "Message", e.Message );
					writer.WriteElementString( "Source", e.Source );
					// A null TargetSite throws here, and the catch below then returns an empty
					// report.
					writer.WriteElementString( "Target", e.TargetSite.Name );
					writer.WriteElementString( "StackTrace", e.StackTrace );
					if ( e.InnerException != null )
						writer.WriteElementString( "InnerExceptionMessage", e.InnerException.Message );
					writer.WriteEndElement();
				}
				else
				{
					writer.WriteStartElement( "AssertionInfo" );
					writer.WriteElementString( "Message", assertMessage );
					// Reads the field rather than a parameter, so this branch needs an Assert in
					// progress; otherwise the null field throws and the result is empty.
					writer.WriteElementString( "StackTrace", _assertStackTrace.ToString() );
					writer.WriteEndElement();
				}

				// The UserInfo element appears only when at least one field is non-blank, and each
				// child element appears only for its own non-blank value.
				if ( ( email != null && email != string.Empty )
					|| ( companyName != null && companyName != string.Empty )
					|| ( additionalInfo != null && additionalInfo != string.Empty )
					|| ( userName != null && userName != string.Empty )
					|| ( productKey != null && productKey != string.Empty ) )
				{
					writer.WriteStartElement( "UserInfo" );

					if ( email != null && email != string.Empty )
						writer.WriteElementString( "Email", email );

					if ( companyName != null && companyName != string.Empty )
						writer.WriteElementString( "CompanyName", companyName );

					if ( additionalInfo != null && additionalInfo != string.Empty )
						writer.WriteElementString( "AdditionalInfo", additionalInfo );

					if ( userName != null && userName != string.Empty )
						writer.WriteElementString( "UserName", userName );

					if ( productKey != null && productKey != string.Empty )
						writer.WriteElementString( "ProductKey", productKey );

					writer.WriteEndElement();
				}

				writer.WriteEndElement();
				writer.WriteEndDocument();
				// The StringWriter writes into sb, so sb holds the finished document.
				return sb.ToString();
			}
			catch ( Exception )
			{
				return string.Empty;
			}
		}

		internal static string GetBodyTextForAssertion()
		{
			// Empty user fields mean the report has no Additional User Info block.
			return GetBodyTextForAssertion( string.Empty, string.Empty, string.Empty, string.Empty, string.Empty );
		}

		internal static string GetBodyTextForAssertion( string email, string companyName, string additionalInfo, string userName, string productKey )
		{
			StringBuilder sb = new StringBuilder();
			sb.Append( "Report Start ----------------------------------" );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			sb.Append( "Report Type: Assertion" );
			sb.Append( Environment.NewLine );

			AddCommonBodyText( sb, email, companyName, additionalInfo, userName, productKey );

			sb.Append( "Message" );
			sb.Append( Environment.NewLine );
			sb.Append( "----------------------------------" );
			sb.Append( Environment.NewLine );
			sb.Append( _assertMessage );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			sb.Append( "Stack Trace" );
			sb.Append( Environment.NewLine );
			sb.Append( "----------------------------------" );
			sb.Append( Environment.NewLine );
			// Needs _assertStackTrace to be set, which holds only while Assert's dialogs are open.
			sb.Append( _assertStackTrace.ToString() );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			sb.Append( "Report End ----------------------------------" );
			sb.Append( Environment.NewLine );

			return sb.ToString();
		}

		internal static string GetBodyTextForException()
		{
			// Same as the assertion overload: no user fields, so no user-info block.
			return GetBodyTextForException( string.Empty, string.Empty, string.Empty, string.Empty, string.Empty );
		}

		internal static string GetBodyTextForException( string email, string companyName, string additionalInfo, string userName, string productKey )
		{
			StringBuilder sb = new StringBuilder();
			sb.Append( "Report Start ----------------------------------" );
			sb.Append( Environment.NewLine );
			sb.Append( Environment.NewLine );

			sb.Append( "Report Type: Exception" );
			sb.Append( Environment.NewLine );

			AddCommonBodyText( sb, email, companyName, additionalInfo, userName, productKey );

			// Without a stored exception, the report has only its header, the common blocks and
			// the end marker.
			if ( _exception != null )
			{
				sb.Append( "Message" );
				sb.Append( Environment.NewLine );
				sb.Append( "----------------------------------" );
				sb.Append( Environment.NewLine );
				sb.Append( _exception.Message );
				sb.Append( Environment.NewLine );
				sb.Append( Environment.NewLine );

				sb.Append( "Source" );
				sb.Append( Environment.NewLine );
				sb.Append( "----------------------------------" );
				sb.Append( Environment.NewLine );
				sb.Append( _exception.Source );
				sb.Append( Environment.NewLine );
				sb.Append( Environment.NewLine );

				sb.Append( "Target" );
				sb.Append( Environment.NewLine );
				sb.Append( "----------------------------------" );
				sb.Append( Environment.NewLine );
				sb.Append( _exception.TargetSite.Name );
				sb.Append( Environment.NewLine );
				sb.Append( Environment.NewLine );

				sb.Append( "Stack Trace" );
				sb.Append( Environment.NewLine );
				sb.Append( "----------------------------------" );
				sb.Append( Environment.NewLine );
				sb.Append( _exception.StackTrace );
				sb.Append( Environment.NewLine );
				sb.Append( Environment.NewLine );

				// Only the first inner exception's message is written; deeper inner exceptions are
				// not walked.
				if ( _exception.InnerException != null )
				{
					sb.Append( Environment.NewLine );
					sb.Append( Environment.NewLine );
					sb.Append( "Inner Exception" );
					sb.Append( Environment.NewLine );
					sb.Append( "----------------------------------" );
					sb.Append( Environment.NewLine );
					sb.Append( _exception.InnerException.Message );
					sb.Append( Environment.NewLine );
					sb.Append( Environment.NewLine );
				}
			}

			sb.Append( "Report End ----------------------------------" );
			sb.Append( Environment.NewLine );

			return sb.ToString();
		}

		#endregion ( Internal methods )
	}
}
