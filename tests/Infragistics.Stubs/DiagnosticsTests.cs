/*
 * Tests the diagnostics exception manager: its exception and assertion dialog flows, the report
 * text and XML it builds, and its licence checks. The manager keeps static state, so Initialize
 * writes the application name, licence and initialized flag straight into private fields, and
 * Dispose resets the reporting mode and detaches the manager's handlers after each test. Dialog
 * flows run through Drive, which calls the manager on a separate STA thread while a timer on that
 * thread matches open forms against a list of steps and acts on them in order.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using System.Xml;
using Infragistics.Diagnostics;
using Infragistics.Shared;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 298_Diagnostics: the exception manager's flows through its dialogs, and the report it builds.
	public class DiagnosticsTests : IDisposable
	{
		// Initialize hooks the manager's handlers into the runner's process; take them out again
		// so a later failure elsewhere opens no dialog.
		public void Dispose()
		{
			// Undoes the mode change made by the clipboard test, so each test starts in
			// upload-enabled mode.
			ExceptionManager.ReportingMode = ExceptionManager.ReportingModeOptions.DisplayDialogsAutoReportUploadEnabled;
			MethodInfo onThread = typeof(ExceptionManager).GetMethod("OnThreadException", BindingFlags.Static | BindingFlags.NonPublic);
			MethodInfo onUnhandled = typeof(ExceptionManager).GetMethod("OnUnhandledException", BindingFlags.Static | BindingFlags.NonPublic);
			// Removes up to three registrations of each handler; delegates made from the same
			// static method compare equal, so each -= finds a match.
			for (int i = 0; i < 3; i++)
			{
				Application.ThreadException -= (ThreadExceptionEventHandler)Delegate.CreateDelegate(typeof(ThreadExceptionEventHandler), onThread);
				AppDomain.CurrentDomain.UnhandledException -= (UnhandledExceptionEventHandler)Delegate.CreateDelegate(typeof(UnhandledExceptionEventHandler), onUnhandled);
			}
		}

		// Initialize serves only callers signed with the library's own key; the tests begin behind that
		// check, with the state it stores.
		private static void Initialize()
		{
			// The product info set here is where the company name prefilled into the optional info
			// dialog comes from.
			UltraLicense license = new UltraLicense(typeof(DiagnosticsTests), new UltraProductInfo { CompanyName = "Acme", UserName = "Ann", Key = "K-1" });
			typeof(ExceptionManager).GetField("_applicationName", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, "Test App");
			typeof(ExceptionManager).GetField("_license", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, license);
			// With the flag set, the manager acts as though Initialize had succeeded for this
			// process.
			typeof(ExceptionManager).GetField("_initialized", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, true);
		}

		// HandleException serves only the library's own callers: its thread-exception handler is one.
		private static int Handle(Exception e)
		{
			MethodInfo onThread = typeof(ExceptionManager).GetMethod("OnThreadException", BindingFlags.Static | BindingFlags.NonPublic);
			((ThreadExceptionEventHandler)Delegate.CreateDelegate(typeof(ThreadExceptionEventHandler), onThread))(null, new ThreadExceptionEventArgs(e));
			// Returns a dummy 0 only so Handle fits Drive's Func<T>.
			return 0;
		}

		[Fact]
		public void Initialize_RefusesACallerNotSignedWithTheLibrarysKey()
		{
			// Clearing the licence first means a null licence after the call proves that
			// Initialize refused, rather than one left over from another test.
			typeof(ExceptionManager).GetField("_license", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, null);
			ExceptionManager.Initialize("Other App", new UltraLicense(typeof(DiagnosticsTests), new UltraProductInfo()));
			Assert.Null(ExceptionManager.License);
		}

		private static Exception Thrown(string message)
		{
			// Throwing gives the exception a stack trace and target site, which the report XML
			// needs.
			try { throw new InvalidOperationException(message); }
			catch (Exception e) { return e; }
		}

		// Runs the call on a thread of its own (the manager ends with Application.Exit) while a timer
		// inside the modal loops takes the given steps, each on the first visible form it matches.
		private static T Drive<T>(Func<T> call, params KeyValuePair<Func<Form, bool>, Action<Form>>[] steps)
		{
			// Both are written on the worker thread and read only after Join, which orders the
			// accesses.
			T result = default(T);
			Exception error = null;
			Thread thread = new Thread(() =>
			{
				int next = 0;
				// A Forms timer created on the worker thread ticks in that thread's message loops,
				// including the modal loops the call opens.
				System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer { Interval = 100 };
				timer.Tick += (s, e) =>
				{
					// Once every step has run, further ticks do nothing.
					if (next >= steps.Length)
						return;
					// Iterates over a copy because forms open and close while the flow runs.
					foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
					{
						// Only the next step is tried, so steps run strictly in order and the same
						// form name may recur; a form matching a later step waits until the
						// earlier steps are done.
						if (form.Visible && steps[next].Key(form))
						{
							// Run after the tick returns: a step that opens a modal dialog would hold the timer.
							Action<Form> act = steps[next++].Value;
							form.BeginInvoke(act, form);
							return;
						}
					}
				};
				timer.Start();
				try { result = call(); }
				catch (Exception e) { error = e; }
				timer.Dispose();
				// A normal return with steps left over still fails, naming the first step that
				// never ran.
				if (next < steps.Length && error == null)
					error = new Exception("step " + next + " was not reached");
			});
			// STA is required for WinForms dialogs and for the clipboard.
			thread.SetApartmentState(ApartmentState.STA);
			thread.Start();
			// Waits one minute; a flow stuck in a dialog no step handles fails here.
			Assert.True(thread.Join(60000), "the flow did not end");
			if (error != null)
				throw new Exception("flow failed", error);
			return result;
		}

		private static KeyValuePair<Func<Form, bool>, Action<Form>> On(string formName, Action<Form> act)
		{
			// Matches by the form's Name property, such as ExceptionDialog.
			return new KeyValuePair<Func<Form, bool>, Action<Form>>(f => f.Name == formName, act);
		}

		private static KeyValuePair<Func<Form, bool>, Action<Form>> OnCaption(string caption, Action<Form> act)
		{
			// For windows known only by their caption, such as the report-ready message.
			return new KeyValuePair<Func<Form, bool>, Action<Form>>(f => f.Text == caption, act);
		}

		private static T Find<T>(Form form, string name) where T : Control
		{
			// Searches nested controls as well; indexing throws when nothing has that name.
			return (T)form.Controls.Find(name, true)[0];
		}

		private static void Click(Form form, string buttonName)
		{
			Find<Button>(form, buttonName).PerformClick();
		}

		[Fact]
		public void HandleException_ShowsReportThenDontSend()
		{
			Initialize();
			string reportShown = null;

			// The flow is: the exception dialog's link opens the report contents, that dialog is
			// read and closed, and back on the exception dialog Don't Send ends it.
			Drive(() => Handle(Thrown("disk on fire")),
				On("ExceptionDialog", f => typeof(Control).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic)
					.Invoke(Find<Control>(f, "lblDisplayErrorReport"), new object[] { EventArgs.Empty })),
				On("ReportContentsDialog", f => { reportShown = Find<TextBox>(f, "txtReport").Text; f.Close(); }),
				On("ExceptionDialog", f => Click(f, "cmdDontSend")));

			Assert.Contains("Report Type: Exception", reportShown);
			Assert.Contains("disk on fire", reportShown);
			// The manager's current exception is cleared once the flow ends.
			Assert.Null(ExceptionManager.Exception);
		}

		[Fact]
		public void HandleException_SendReportWithUploadDisabledCopiesReportToClipboard()
		{
			Initialize();
			// With upload disabled, sending copies the report to the clipboard instead of
			// uploading it.
			ExceptionManager.ReportingMode = ExceptionManager.ReportingModeOptions.DisplayDialogsAutoReportUploadDisabled;
			string company = null, clipboard = null;

			Drive(() =>
				{
					Handle(Thrown("disk on fire"));
					// Read on the same STA thread after the handler has returned.
					clipboard = Clipboard.GetText();
					return 0;
				},
				On("ExceptionDialog", f => Click(f, "cmdSendErrorReport")),
				On("OptionalInfoDialog", f =>
				{
					company = Find<TextBox>(f, "txtCompanyName").Text;
					Find<TextBox>(f, "txtEmail").Text = "ann@acme.example";
					Click(f, "cmdSendReport");
				}),
				OnCaption("LM_DisplayReportReady_Title", f => f.Close()));

			// The company field is prefilled from the licence's product info.
			Assert.Equal("Acme", company);
			Assert.Contains("Email: ann@acme.example", clipboard);
			Assert.Contains("Company Name: Acme", clipboard);
			Assert.Contains("disk on fire", clipboard);
		}

		[Fact]
		public void HandleException_RefusesACallerOutsideTheLibrary()
		{
			Initialize();

			// A dialog would keep the flow open until Drive gives up.
			Assert.False(Drive(() => ExceptionManager.HandleException(Thrown("disk on fire"))));
		}

		[Fact]
		public void Assert_FalseConditionShowsAssertionReportAndClearsItAfter()
		{
			Initialize();
			string body = null;

			// The body is read while the dialog is still open, because the message is cleared once
			// the flow ends.
			Drive(() => { ExceptionManager.Assert(false, "index out of step"); return 0; },
				On("AssertionDialog", f => { body = ExceptionManager.GetBodyTextForAssertion(); Click(f, "cmdDontSend"); }));

			Assert.Contains("Report Type: Assertion", body);
			Assert.Contains("index out of step", body);
			Assert.Equal(string.Empty, ExceptionManager.AssertMessage);
		}

		[Fact]
		public void Assert_TrueConditionOrBlankMessageShowsNothing()
		{
			Initialize();

			// A dialog would keep the flow open until Drive gives up.
			Drive(() => { ExceptionManager.Assert(true, "fine"); ExceptionManager.Assert(false, "   "); return 0; });
		}

		[Fact]
		public void CreateReportXml_WritesUserInfoOnlyWithUserDetails()
		{
			Exception e = Thrown("bad state");

			XmlDocument withoutContact = new XmlDocument();
			// All user fields empty: the report has no UserInfo element.
			withoutContact.LoadXml(ExceptionManager.CreateReportXml(e, "", "", "", "", "", ""));
			XmlDocument withEmail = new XmlDocument();
			// An email plus a name and key make the UserInfo element appear with the user name.
			withEmail.LoadXml(ExceptionManager.CreateReportXml(e, "", "ann@acme.example", "", "", "Ann", "K-1"));

			XmlElement root = withoutContact.DocumentElement;
			Assert.Equal("Exception", root["Type"].InnerText);
			Assert.Equal("bad state", root["ExceptionInfo"]["Message"].InnerText);
			Assert.Null(root["UserInfo"]);
			Assert.Equal("Ann", withEmail.DocumentElement["UserInfo"]["UserName"].InnerText);
			XmlDocument withNameAndKey = new XmlDocument();
			// A name and key without an email still produce UserInfo, with the product key.
			withNameAndKey.LoadXml(ExceptionManager.CreateReportXml(e, "", "", "", "", "Ann", "K-1"));
			Assert.Equal("K-1", withNameAndKey.DocumentElement["UserInfo"]["ProductKey"].InnerText);
		}

		[Fact]
		public void CreateReportXml_ExceptionNeverThrownGivesNothingToSend()
		{
			// An exception that was never thrown has no TargetSite; the report cannot be written.
			string xml = ExceptionManager.CreateReportXml(new InvalidOperationException("never thrown"), "", "", "", "", "", "");

			Assert.Equal(string.Empty, xml);
			// Empty XML is never sent: the web service call returns false.
			Assert.False(ExceptionManager.CallDiagnosticsWebService(xml, "text"));
		}

		[Fact]
		public void GetAdditionalUserInfoText_ListsOnlyTheGivenFields()
		{
			// Null and empty fields are treated alike; with none given the text is empty.
			Assert.Equal(string.Empty, ExceptionManager.GetAdditionalUserInfoText(null, "", null, "", null));

			string text = ExceptionManager.GetAdditionalUserInfoText("", "Acme", "", "", "");

			Assert.Contains("Company Name: Acme", text);
			// Only the filled fields get a label in the text.
			Assert.DoesNotContain("Email:", text);
		}

		[Fact]
		public void DiagnosticsSupport_IsRefusedWithoutALicence()
		{
			Container container = new Container();

			Assert.Throws<LicenseException>(() => new DiagnosticsSupport(container));
			// The container stays empty, so the constructor adds nothing before it refuses.
			Assert.Empty(container.Components);
			container.Dispose();
		}
	}

}
