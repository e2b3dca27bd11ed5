using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;

using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;
using Infragistics.Guidance.WinForms.FeatureBrowser.UI;
using Infragistics.Guidance.WinForms.FeatureBrowser.Properties;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.Interaction
{
	/// <summary>
	/// Connects a view to the catalogue data and answers its open and search requests; an instance
	/// lives on only through the view's event subscriptions.
	/// </summary>
	class FeatureBrowserController
	{
		private readonly IFeatureBrowserView _view;

		public static void AttachToView(IFeatureBrowserView view)
		{
			if (view == null)
				throw new ArgumentNullException("view");

			// No reference is kept here; the handlers bound in the constructor are what keep the
			// controller alive.
			new FeatureBrowserController(view);
		}

		private FeatureBrowserController(IFeatureBrowserView view)
		{
			// Cache the reference to the view
			_view = view;

			// Bind to the view events
			_view.OpenSample += this.OnViewOpenSample;
			_view.RequestMatchingSamples += this.OnViewRequestMatchingSamples;

			// Populate the view with a fresh set of data
			CategoryCollection cats = Category.CreatePopulatedCategories();
			// Events are bound before the data is set, so a search raised while the data source
			// loads still gets an answer.
			_view.SetDataSource(cats);
		}

		#region View Event Handlers

		private void OnViewRequestMatchingSamples(object sender, RequestMatchingSamplesEventArgs e)
		{
			// Delegate to domain object to get the matching samples and
			// set the event args property so the view has access to the samples
			e.MatchingSamples = Sample.FindMatchingSamples(e.SearchText);
		}

		private void OnViewOpenSample(object sender, OpenSampleEventArgs e)
		{
			string fileName = null;

			// Determine what file to launch
			switch (e.OpenSampleAs)
			{
				case OpenSampleAs.Executable:
					if (e.Sample.ExecutableExists)
						fileName = e.Sample.ExeFilePath;
					break;
				case OpenSampleAs.CSharpSolution:
					if (e.Sample.CsSolutionFileExists)
						fileName = e.Sample.CsFilePath;
					break;
				case OpenSampleAs.VBSolution:
					if (e.Sample.VbSolutionFileExists)
						fileName = e.Sample.VbFilePath;
					break;
				default:
					// An unknown open mode does nothing, with no notice shown.
					return;
			}

			// Null here means the chosen file is missing on disk, so the user sees a notice
			// instead of a launch failure.
			if (String.IsNullOrEmpty(fileName))
			{
				MessageBox.Show(Resources.MsgBox_SampleDoesNotExist, Resources.MsgBox_SampleDoesNotExistTitle, MessageBoxButtons.OK, MessageBoxIcon.Information);
				return;
			}

			// launch the file using the default setup
			Process.Start(new ProcessStartInfo(fileName) { WorkingDirectory = Path.GetDirectoryName(fileName) });
		}

		#endregion
	}
}
