using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinLiveTileView;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using SamplesBrowser.FeatureSampleData;
using SamplesBrowser.Validation;
using Xunit;

namespace SamplesBrowser.Tests
{
	[Collection("SampleTree")]
	public class BrowserTests
	{
		private readonly SampleTree tree;

		public BrowserTests(SampleTree tree)
		{
			this.tree = tree;
		}

		private static T Get<T>(object owner, string field)
		{
			return (T)owner.GetType().GetField(field, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
		}

		private static void Call(object owner, string method, params object[] args)
		{
			owner.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(owner, args);
		}

		private static frmMain ShowBrowser()
		{
			frmMain form = new frmMain();
			form.Show();
			for (int i = 0; i < 20; i++)
				Application.DoEvents();
			return form;
		}

		private static void ClickTool(frmMain form, string key)
		{
			UltraToolbarsManager manager = Get<UltraToolbarsManager>(form, "ultraToolbarsManager1");
			Call(form, "ultraToolbarsManager1_ToolClick", manager, new ToolClickEventArgs(manager.Tools[key]));
		}

		[Fact]
		public void CommandLineShowsHelpOrSetsTheValidationOptions()
		{
			TextReader stdin = Console.In;
			TextWriter stdout = Console.Out;
			StringWriter help = new StringWriter();
			Console.SetIn(new StringReader("\n"));
			Console.SetOut(help);
			try
			{
				Assert.Equal(0, Program.ParseCommandLineArguments(new[] { "/?" }));
			}
			finally
			{
				Console.SetIn(stdin);
				Console.SetOut(stdout);
			}
			Assert.Contains("/logToFile", help.ToString());

			string log = Path.Combine(this.tree.Root, "log.txt");
			try
			{
				Assert.Equal(1, Program.ParseCommandLineArguments(new[] { "/logToFile:" + log, "/showLogFileOnError", "/showErrorsDialogOnError", "/buildSamplesIfNeeded" }));
				Assert.Equal(log, ValidationManager.LogFileName);
				Assert.True(ValidationManager.ShowLogFileOnError);
				Assert.True(ValidationManager.ShowErrorsDialogOnError);
				Assert.True(ValidationManager.BuildSamplesIfNeeded);

				ValidationManager.LogNoSolutionFilesFoundError(this.tree.SamplesFolder);
			}
			finally
			{
				ValidationManager.LogFileName = null;
				ValidationManager.ShowLogFileOnError = false;
				ValidationManager.ShowErrorsDialogOnError = false;
				ValidationManager.BuildSamplesIfNeeded = false;
			}
			Assert.Contains("NoSampleSolutionFilesFound: No sample sln files found.", File.ReadAllText(log));
		}

		/// <summary>
		/// Two copies started by the program's launcher: the first shows its help and waits for a
		/// key; the second finds it running and stops before it parses its arguments.
		/// </summary>
		[Fact]
		public void SecondCopyStopsWhileTheFirstRuns()
		{
			using (System.Diagnostics.Process first = StartLauncher("SamplesBrowser.exe /?"))
			{
				Assert.StartsWith("SamplesBrowser", first.StandardOutput.ReadLine());
				using (System.Diagnostics.Process second = StartLauncher("SamplesBrowser.exe /?"))
				{
					System.Threading.Tasks.Task<string> output = second.StandardOutput.ReadToEndAsync();
					bool exited = second.WaitForExit(5000);
					if (!exited)
						second.Kill();
					second.WaitForExit();
					Assert.False(exited);
					Assert.DoesNotContain("SamplesBrowser", output.Result);
				}
				first.StandardInput.WriteLine();
				Assert.True(first.WaitForExit(10000));
			}
		}

		[Fact]
		public void StartsWhileASampleItLaunchedRuns()
		{
			// Mono starts each program the browser launches with the browser's own launcher.
			using (System.Diagnostics.Process sample = StartLauncher("../001_Infragistics/AllDayEvents.exe"))
			using (System.Diagnostics.Process browser = StartLauncher("SamplesBrowser.exe /?"))
			{
				try
				{
					System.Threading.Tasks.Task<string> help = browser.StandardOutput.ReadLineAsync();
					Assert.True(help.Wait(15000) && help.Result.StartsWith("SamplesBrowser"));
					browser.StandardInput.WriteLine();
					Assert.True(browser.WaitForExit(10000));
				}
				finally
				{
					sample.Kill();
					if (!browser.HasExited)
						browser.Kill();
				}
			}
		}

		private static System.Diagnostics.Process StartLauncher(string arguments)
		{
			string folder = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../Samples/bin/356_SamplesBrowser"));
			return System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo(Path.Combine(folder, "SamplesBrowser"), arguments)
			{
				WorkingDirectory = folder,
				UseShellExecute = false,
				RedirectStandardInput = true,
				RedirectStandardOutput = true,
			});
		}

		/// <summary>
		/// The browser's start reads every project the real solutions under Samples/ list; one it
		/// can't read (no Debug or Release OutputPath) stops the start. 012's MainDialog is listed.
		/// </summary>
		[Fact]
		public void RealSolutionsListProjectsTheBrowserCanRead()
		{
			string samples = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(typeof(BrowserTests).Assembly.Location), "..", "..", "..", "Samples"));
			var projects = Utilities.GetSampleProjects(samples);
			Assert.Contains(projects, p => p.AssemblyFile.Name == "012_MainDialog.exe");
		}

		[Fact]
		public void ShowcaseTilesAreGroupedByCategory()
		{
			using (frmMain form = ShowBrowser())
			{
				UltraLiveTileView tiles = Get<UltraLiveTileView>(form, "lvtMain");
				var groups = tiles.Groups.ToDictionary(g => g.Key, g => g.Tiles.Select(t => (string)t.Tag).ToList());

				Assert.Equal(new[] { "Finance", "Healthcare" }, groups.Keys.OrderBy(k => k));
				Assert.Equal(new[] { "FinanceSample" }, groups["Finance"]);
				Assert.Equal(new[] { "HealthSample" }, groups["Healthcare"]);
			}
		}

		[Fact]
		public void FeatureSamplesAreListedFilteredAndFoundByTheirCode()
		{
			using (frmMain form = ShowBrowser())
			{
				UltraTree filter = Get<UltraTree>(form, "treFilter");
				UltraGrid grid = Get<UltraGrid>(form, "ugFeatureSamples");
				UltraTextEditor search = Get<UltraTextEditor>(form, "txtSearch");
				FeatureSamplesByCategory categories = SampleData.Instance.FeatureSamplesByCategory;

				Assert.Equal("Grid", filter.GetNodeByKey("Control:WinGrid").Text);
				Assert.NotNull(filter.GetNodeByKey("FeatureCategory:Display"));
				Assert.Equal(new[] { "WhatsNew", "Editors", "Grids" }, grid.Rows.Select(r => r.Cells["Name"].Text));
				Samples displaySamples = categories.FullList["Grids"].SampleControls.FullList["WinGrid"].SampleFeatures.FullList["Display"].Samples;
				Assert.Equal("FeatureSample", displaySamples.GetVisibleItem(0).Name);

				// Unchecking the grid control hides its category; checking all shows it again.
				filter.GetNodeByKey("Control:WinGrid").CheckedState = CheckState.Unchecked;
				Assert.Equal(new[] { "WhatsNew", "Editors" }, grid.Rows.Select(r => r.Cells["Name"].Text));
				Call(form, "btnSelectAll_Click", null, EventArgs.Empty);
				Assert.Equal(3, grid.Rows.Count);

				// The search text is looked up in the samples' code files.
				search.Text = "UniqueSearchToken";
				Assert.Equal(new[] { "FeatureSample" }, SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInSamplesByText.Select(s => s.Name));
				Assert.Equal(new[] { "Grids" }, grid.Rows.Select(r => r.Cells["Name"].Text));

				// Each key narrows the grid from the index's words: part of a word, and whole words (AND).
				search.Text = "UniqueSearch";
				Assert.Equal(new[] { "Grids" }, grid.Rows.Select(r => r.Cells["Name"].Text));
				search.Text = "form1 uniquesearchtoken";
				Assert.Equal(new[] { "FeatureSample" }, SampleData.Instance.FeatureSamplesFilterCriteria.FilteredInSamplesByText.Select(s => s.Name));

				search.Text = "nosuchtext";
				Assert.Equal(0, categories.FilteredInCount);
				Assert.Equal(0, grid.Rows.Count);

				search.Text = string.Empty;
				Assert.Equal(3, grid.Rows.Count);
			}
		}

		/// <summary>A search with no match redraws the grid without rows (none of the last term's rows stays active), and a matching one shows rows again.</summary>
		[Fact]
		public void SearchWithNoMatchLeavesNoRowsOfTheLastTerm()
		{
			using (frmMain form = ShowBrowser())
			{
				UltraGrid grid = Get<UltraGrid>(form, "ugFeatureSamples");
				UltraTextEditor search = Get<UltraTextEditor>(form, "txtSearch");
				Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = Get<Infragistics.Win.UltraWinTabControl.UltraTabControl>(form, "ultraTabControl1");
				tabs.SelectedTab = tabs.Tabs["Feature Samples"];
				search.Text = "UniqueSearchToken";
				Assert.Equal(new[] { "Grids" }, grid.Rows.Select(r => r.Cells["Name"].Text));
				grid.ActiveRow = grid.Rows[0];
				int redraws = 0;
				grid.Invalidated += (sender, e) => redraws++;
				search.Text = "UniqueSearchTokenzzqqxx";
				Assert.Equal(0, grid.Rows.Count);
				Assert.Null(grid.ActiveRow);
				Assert.NotEqual(0, redraws);
				search.Text = "UniqueSearchToken";
				Assert.Equal(new[] { "Grids" }, grid.Rows.Select(r => r.Cells["Name"].Text));
				search.Text = string.Empty;
			}
		}

		/// <summary>
		/// A right click on a showcase tile shows its application bar; its Launch button starts the
		/// sample, and the launch overlay ends once the sample has started.
		/// </summary>
		[Fact]
		public void TileAppBarLaunchesTheSampleAndTheOverlayEnds()
		{
			using (frmMain form = ShowBrowser())
			{
				UltraLiveTileView tiles = Get<UltraLiveTileView>(form, "lvtMain");
				TileBase tile = tiles.Groups["Finance"].Tiles[0];
				var bounds = (System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<object, System.Drawing.Rectangle>>)typeof(UltraLiveTileView).GetMethod("GetTileBounds", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tiles, null);
				System.Drawing.Point point = bounds.Single(b => b.Key == tile).Value.Location + new System.Drawing.Size(5, 5);
				typeof(Control).GetMethod("OnMouseClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tiles, new object[] { new MouseEventArgs(MouseButtons.Right, 1, point.X, point.Y, 0) });

				Assert.Equal(new[] { tile }, tiles.SelectedTiles);
				Button launch = tiles.Controls.Find("ApplicationBar", false).Single().Controls.OfType<Button>().First();
				Assert.Equal("Launch", launch.Text);
				Control overlay = Get<Control>(form, "uaiLaunchingSample");
				launch.PerformClick();
				for (int i = 0; i < 50 && overlay.Visible; i++)
				{
					System.Threading.Thread.Sleep(100);
					Application.DoEvents();
				}
				Assert.False(overlay.Visible);
			}
		}

		/// <summary>The bottom links show their text without markup, and a click raises LinkClicked for the link's target.</summary>
		[Fact]
		public void BottomLinksShowTheirTextAndRaiseTheirTarget()
		{
			using (frmMain form = ShowBrowser())
			{
				var legacy = Get<Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel>(form, "ufllLegacySamples2");
				Assert.Equal("All Previous Samples", legacy.Text);
				string target = null;
				legacy.LinkClicked += (s, e) => { target = e.LinkRef; e.OpenLink = false; };
				typeof(Control).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(legacy, new object[] { EventArgs.Empty });
				Assert.Equal(SampleData.LegacyFeatureBrowserExecutableName, target);
			}
		}

		[Fact]
		public void FavoritesAreEditedSavedAndLoadedAgain()
		{
			string favoritesFile = UserSettings.GetFavoritesFileName();
			if (File.Exists(favoritesFile))
				File.Delete(favoritesFile);

			using (frmMain form = ShowBrowser())
			{
				UltraLiveTileView tiles = Get<UltraLiveTileView>(form, "lvtMain");
				UltraTree favorites = Get<UltraTree>(form, "treFavorites");

				// "Add to favorites" from the bar of the selected showcase tile.
				tiles.SelectedTiles.Add(tiles.Groups["Finance"].Tiles[0]);
				Call(form, "lvtShowcase_ApplicationBarButtonClick", tiles, new ApplicationBarButtonClickEventArgs(new ApplicationBarButton { Key = "Add to favorites" }));
				UltraTreeNode favorite = favorites.Nodes[0];
				Assert.Equal("FinanceSample", favorite.Tag);

				favorites.SelectedNodes.Clear();
				ClickTool(form, "New Folder");
				UltraTreeNode folder = favorites.Nodes[1];
				Assert.Equal("New Folder", folder.Text);

				// Copy the favorite into the folder, then move the original there too.
				favorite.Selected = true;
				ClickTool(form, "Copy");
				folder.Selected = true;
				ClickTool(form, "Paste");
				favorite.Selected = true;
				ClickTool(form, "Cut");
				folder.Selected = true;
				ClickTool(form, "Paste");
				Assert.Equal(new[] { folder }, favorites.Nodes);
				Assert.Equal(2, folder.Nodes.Count);

				// Delete asks first; the test answers OK.
				folder.Nodes[0].Selected = true;
				Timer answer = new Timer { Interval = 100 };
				answer.Tick += (s, e) =>
				{
					foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f.Text == "Confirm?").ToList())
						open.DialogResult = DialogResult.OK;
				};
				answer.Start();
				ClickTool(form, "Delete");
				answer.Stop();
				Assert.Equal(1, folder.Nodes.Count);

				form.Close();
			}
			Assert.True(File.Exists(favoritesFile));

			using (frmMain form = ShowBrowser())
			{
				UltraTree favorites = Get<UltraTree>(form, "treFavorites");
				Assert.Equal(new[] { "New Folder" }, favorites.Nodes.Select(n => n.Text));
				Assert.Equal(new object[] { "FinanceSample" }, favorites.Nodes[0].Nodes.Select(n => n.Tag));
				Assert.False(favorites.Nodes[0].Nodes[0].AllowPasteResolved);
				form.Close();
			}
		}

		[Fact]
		public void ErrorsDialogListsTheValidationErrors()
		{
			ValidationManager.ShowErrorsDialogOnError = true;
			try
			{
				using (frmMain form = ShowBrowser())
				{
					ErrorsDialog dialog = Application.OpenForms.OfType<ErrorsDialog>().Single();
					UltraGrid grid = Get<UltraGrid>(dialog, "ugErrorsList");

					// The errors show grouped by their type (the groups collapsed); the missing project's group is expanded.
					Assert.True(grid.Rows.IsGroupByRows);
					System.Collections.Generic.List<UltraGridRow> errors = grid.Rows.SelectMany(g => g.ChildBands[0].Rows.Cast<UltraGridRow>()).ToList();
					Assert.Equal(ValidationManager.Errors.Count, errors.Count);
					UltraGridRow missing = errors.Single(r => (SamplesBrowser.Validation.ErrorType)r.Cells["ErrorType"].Value == SamplesBrowser.Validation.ErrorType.AssemblyFileForProjectNotFound);
					missing.ParentRow.Expanded = true;
					Assert.Contains("Missing.csproj", missing.Cells["Description"].Text);
					Func<string, System.Drawing.Rectangle> cellRect = key => (System.Drawing.Rectangle)typeof(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { missing.Cells[key] });

					// The grid lies inside the dialog, so the description's start is in view (a long description scrolls sideways); the action buttons are off the form.
					Assert.True(grid.Right <= grid.Parent.ClientSize.Width);
					Assert.True(cellRect("Description").Left < grid.ClientSize.Width);
					// The columns were auto-resized to their texts: the error type is shown whole, the description gets the rest of the grid.
					Assert.True(TextRenderer.MeasureText(missing.Cells["ErrorType"].Text, grid.Font).Width < cellRect("ErrorType").Width);
					Assert.True(cellRect("Description").Width > grid.ClientSize.Width / 2);
					Assert.False(Get<Control>(dialog, "uddbActionsRenderer").Visible);

					// Clicking the Actions cell hosts the drop-down button there, captioned by the cell, and drops down the actions for that error.
					System.Drawing.Rectangle actions = cellRect("Actions");
					typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, actions.X + 5, actions.Y + 5, 0) });
					Control editor = Get<Control>(dialog, "uddbActionsEditor");
					Assert.True(editor.Visible && editor.Parent == grid);
					Assert.Equal("Actions", editor.Text);
					string solution = (string)Get<UltraToolbarsManager>(dialog, "ultraToolbarsManager1").Tools["Rebuild Solution"].SharedProps.Tag;
					Assert.EndsWith("Samples.sln", solution);
					dialog.Close();
				}
			}
			finally
			{
				ValidationManager.ShowErrorsDialogOnError = false;
			}
		}
	}
}
