/*
 * A search box whose list is filled by the host as the user types. TextChanged sends the trimmed
 * text to RequestMatchingSamples handlers, binds any samples they return to the combo and drops
 * the list down. When the list closes, AfterCloseUp raises SampleSelected with the selected Sample
 * if Enter was pressed or the mouse is over the list area, then empties the box. The flag set in
 * KeyDown and reset in AfterCloseUp tells those two ways of closing apart.
 */
using System;
using System.Windows.Forms;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;
using Infragistics.Guidance.WinForms.FeatureBrowser.Properties;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Guidance.WinForms.FeatureBrowser.UI
{
	public partial class SampleSearchControl : UserControl
	{
		/// <summary>
		/// Set by Enter in KeyDown and cleared after every close, so a keyboard close skips the
		/// mouse-position check.
		/// </summary>
		private bool _wasNavigationTriggeredByEnterKey;

		public SampleSearchControl()
		{
			InitializeComponent();
			searchLabel.Text = Resources.SearchLabel_DisplayText;

			Load += delegate
			        	{
							// InitializeLayout sizes the visible column from this width.
							searchCombo.DropDownWidth = searchCombo.Width;
			        	};
		}

		public event EventHandler<SampleSelectedEventArgs> SampleSelected;
		protected virtual void OnSampleSelected(SampleSelectedEventArgs args)
		{
			if (SampleSelected != null)
			{
				SampleSelected(this, args);
			}
		}

		public event EventHandler<RequestMatchingSamplesEventArgs> RequestMatchingSamples;
		protected virtual void OnRequestMatchingSamples(RequestMatchingSamplesEventArgs args)
		{
			if (RequestMatchingSamples != null)
			{
				RequestMatchingSamples(this, args);
			}
		}
		
		private void clearSearchButton_Click(object sender, EventArgs e)
		{
			searchCombo.Text = null;
		}

		private void searchCombo_AfterCloseUp(object sender, EventArgs e)
		{
			try
			{
				if (!_wasNavigationTriggeredByEnterKey)
				{
					var locationInForm = searchCombo.PointToClient(MousePosition);
					// The close counts as a pick only if the pointer is within the combo's width
					// and between 0 and 200 pixels below its top; otherwise nothing is raised.
					if (!(0 <= locationInForm.X && 0 <= locationInForm.Y && locationInForm.X < searchCombo.Width && locationInForm.Y < 200))
					{
						return;
					}
				}

				if (searchCombo.SelectedRow != null)
				{
					var selectedSample = searchCombo.SelectedRow.ListObject as Sample;
					OnSampleSelected(new SampleSelectedEventArgs(selectedSample));
				}
			}
			finally
			{
				_wasNavigationTriggeredByEnterKey = false;
				// Runs even on the early return, so every close resets the flag and empties the
				// box.
				searchCombo.Text = null;
			}
		}

		private void searchCombo_InitializeLayout(object sender, InitializeLayoutEventArgs e)
		{
			e.Layout.Bands[0].ColHeadersVisible = false;

			foreach (var column in e.Layout.Bands[0].Columns)
			{
				// Only the DisplayMember column stays visible, with room left for the vertical
				// scroll bar plus 2 pixels.
				if (column.Header.Caption == searchCombo.DisplayMember)
				{
					column.Width = searchCombo.DropDownWidth - SystemInformation.VerticalScrollBarWidth - 2;
				}
				else
				{
					column.Hidden = true;
				}
			}
		}

		private void searchCombo_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return)
			{
				_wasNavigationTriggeredByEnterKey = true;
				// Enter commits a row only while the list is open with a row selected.
				if (searchCombo.IsDroppedDown && searchCombo.SelectedRow != null)
				{
					searchCombo.PerformAction(UltraComboAction.Enter);
				}
			}
			else if (e.KeyCode == Keys.Escape)
			{
				searchCombo.Text = string.Empty;
			}
		}

		private void searchCombo_TextChanged(object sender, EventArgs e)
		{
			if (searchCombo.SelectedRow != null)
			{
				return;
			}

			// The caret position is restored after the search, with the selection length set to
			// zero.
			var textBoxSelectionStart = searchCombo.Textbox.SelectionStart;

			var unsanitizedSearchString = searchCombo.Text ?? string.Empty;
			var searchString = unsanitizedSearchString.Trim();

			// Example: "ab " trims to "ab" (2 characters), so the list is cleared; "abc" asks the
			// host.
			var doSamplesMatch = searchString.Length > 2 && SearchForMatchingSamples(searchString);
			if (!doSamplesMatch)
			{
				searchCombo.DataSource = null;
			}

			searchCombo.Textbox.SelectionLength = 0;
			searchCombo.Textbox.SelectionStart = textBoxSelectionStart;
		}

		private bool SearchForMatchingSamples(string searchTerms)
		{
			var args = new RequestMatchingSamplesEventArgs(searchTerms);
			OnRequestMatchingSamples(args);

			// A null or empty result counts as no match, and the caller then clears DataSource.
			var doSamplesMatch = args.MatchingSamples != null && 0 < args.MatchingSamples.Count;
			if (doSamplesMatch)
			{
				searchCombo.DataSource = args.MatchingSamples;
				if (!searchCombo.IsDroppedDown)
				{
					searchCombo.PerformAction(UltraComboAction.Dropdown);
				}
			}
			
			return doSamplesMatch;
		}
	}
}
