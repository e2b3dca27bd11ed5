/*
 * Lists validation errors in a grid bound to ValidationManager.Errors and lets the user act on
 * each one. Every row gets an unbound Actions column that hosts a drop-down button through a
 * container editor, plus an Error Help button column. When the Actions popup is about to drop
 * down, EnableActions reads the active row's error type and hidden context, then sets each toolbar
 * tool's visibility and stores a path in its Tag. ToolClick later reads that Tag to start a
 * process or rebuild, so EnableActions must run before any tool is clicked.
 */
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinToolbars;
using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;

namespace SamplesBrowser.Validation {

	/// <summary>
	/// Dialog that will display sample browser validation errors. Configurable at design-time based on 
	/// the environemnt in which they dialog will be used.
	/// </summary>
	public partial class ErrorsDialog : Form {

		/// <summary>
		/// One key serves several roles: the grid column key, the text written into each Actions
		/// cell, and the key of the popup menu tool that the designer wires to the drop-down
		/// button's PopupItemKey. Renaming it changes all of these at once.
		/// </summary>
		private const String ACTIONS_COLUMN_KEY = "Actions";
		/// <summary>
		/// Key of the unbound help button column, which ugErrorsList_ClickCellButton matches in its
		/// switch.
		/// </summary>
		private const String ERRORHELP_COLUMN_KEY = "Error Help";

		public ErrorsDialog() {

            //
			// Required for Windows Form Designer support
			//
			this.InitializeComponent();

		}

		/// <summary>
		/// Method to test only if the directory exists. This will not check for .. or 
		/// folders on restricted drives
		/// </summary>
		/// <param name="fullPath">The fully qualified path you are testing for</param>
		/// <returns>true is the directory exists; false is it does not</returns>
		private static bool DoesDirectoryExist(string fullPath) {
			// A null or empty path returns false before Directory.Exists is called.
			if (string.IsNullOrEmpty(fullPath))
				return false;

			return Directory.Exists(fullPath);
		}


		private void EnableActions() {

			// With no active row nothing is updated, so the tools keep the visibility and tags
			// from the previous drop-down.
			UltraGridRow ultraGridRow = this.ugErrorsList.ActiveRow;

			if (ultraGridRow != null) {

				// The bound data must expose "ErrorType" and "Context" columns; Context is hidden
				// in the grid but still read here.
				ErrorType errorType = (ErrorType)ultraGridRow.Cells["ErrorType"].Value;
				Object context = ultraGridRow.Cells["Context"].Value;
				String assemblyFullPath = null;
				String cSharpSolutionFileName = null;
				String vbSolutionFileName = null;

				// We have two types of possible context ...
				if (context is ProjectInfo)
					assemblyFullPath = ((ProjectInfo)context).SolutionFile.FullName;

				// C# and VB paths are filled only when the sample reports it can open that
				// language; otherwise they stay null.
				if (context is SampleInfo) {
					SampleInfo sampleInfo = (SampleInfo)context;
					if (sampleInfo.CanOpenCSSample) {
						cSharpSolutionFileName = sampleInfo.SolutionFileNameCSResolved;
					}

					if (sampleInfo.CanOpenVBSample) {
						vbSolutionFileName = sampleInfo.SolutionFileNameVBResolved;
					}
				}

				// The rebuild tool is hidden and untagged on every drop-down so a path from an
				// earlier row is not reused. Only the AssemblyFileForProjectNotFound case turns it
				// back on.
				ToolBase rebuildSolutionButton = ultraToolbarsManager1.Tools["Rebuild Solution"];
				rebuildSolutionButton.SharedProps.Visible = false;
				rebuildSolutionButton.SharedProps.Tag = null;

				switch (errorType) {
					case ErrorType.AssemblyFileForProjectNotFound:
						// The tool is shown only when the solution file exists, and its Tag keeps
						// the path for ToolClick.
						rebuildSolutionButton.SharedProps.Visible = Utilities.DoesFileExist(assemblyFullPath);
						rebuildSolutionButton.SharedProps.Tag = assemblyFullPath;
						break;
					case ErrorType.SolutionContainsNonexistentProject:
						// For this error the context's string form replaces the path, and the Open
						// Solution tool below uses it.
						assemblyFullPath = context.ToString();
						break;
					case ErrorType.NoSampleSolutionFilesFound:
						break;
					case ErrorType.SampleOutputPathIncorrect:
						break;
					case ErrorType.CannotFindSampleAssemblyFile:
						break;
					case ErrorType.CSharpSampleSolutionNotFound:
						break;
					case ErrorType.VBSampleSolutionNotFound:
						break;
					case ErrorType.SampleMissingDescription:
						break;
					case ErrorType.SampleMissingSampleName:
						break;
					case ErrorType.SampleMissingPreviewImage:
						break;
					case ErrorType.PreviewImageIncorrectSize:
						break;
					case ErrorType.SampleListsNoControls:
						break;
					case ErrorType.SampleListsUndefinedControl:
						break;
					case ErrorType.SampleListsNoFeatureCategories:
						break;
					case ErrorType.SampleListsUndefinedFeatureCategory:
						break;
					case ErrorType.SampleMissingVersionCreated:
						break;
					case ErrorType.SampleMissingVersionUpdated:
						break;
					default:
						break;
				}

				// Visibility and Tag of each open tool come from the paths gathered above. For
				// example, a SampleInfo context where only CanOpenCSSample is true leaves the VB
				// path null, so the VB tool gets a null Tag.
				ToolBase openVisualStudioSolutionButton = ultraToolbarsManager1.Tools["Open Solution in Visual Studio"];
				openVisualStudioSolutionButton.SharedProps.Visible = Utilities.DoesFileExist(assemblyFullPath);
				openVisualStudioSolutionButton.SharedProps.Tag = assemblyFullPath;
				ToolBase openCSharpSolutionButton = ultraToolbarsManager1.Tools["Open CS Solution"];
				openCSharpSolutionButton.SharedProps.Visible = Utilities.DoesFileExist(cSharpSolutionFileName);
				openCSharpSolutionButton.SharedProps.Tag = cSharpSolutionFileName;
				ToolBase openVBSolutionButton = ultraToolbarsManager1.Tools["Open VB Solution"];
				openVBSolutionButton.SharedProps.Visible = Utilities.DoesFileExist(vbSolutionFileName);
				openVBSolutionButton.SharedProps.Tag = vbSolutionFileName;
			}

		}


		private void LaunchErrorHelpDialog(ErrorType errorType) {

			// A new help dialog is created on each call.
			ErrorHelpDialog errorHelpDialog = new ErrorHelpDialog();
			errorHelpDialog.Show(this, errorType);

		}


		#region Code To Modify

		// Called from Dispose() method
		private void OnDisposing() {

		}

		private void ErrorsDialog_Load(System.Object sender, System.EventArgs e) {

			// Binding here is what leads the grid to raise the layout and row initialization
			// handlers below.
			this.ugErrorsList.DataSource = ValidationManager.Errors;

			string rootDirectory = SampleData.RootSamplesFolder;

			// The designer starts the button disabled. It is enabled only when the root samples
			// folder exists.
			this.btnOpenRootSamplesDirectory.Enabled = DoesDirectoryExist(rootDirectory);

		}

		private void ugErrorsList_InitializeLayout(object sender, InitializeLayoutEventArgs e) {

			UltraGridLayout Layout = e.Layout;
			UltraGridOverride Override = Layout.Override;

			// Only the first band is configured.
			UltraGridBand band = Layout.Bands[0];

			Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True;
			Override.FilterUIType = FilterUIType.FilterRow;
			Override.FilterUIProvider = this.ultraGridFilterUIProvider1;

			// Clicking a cell selects the row
			Override.CellClickAction = CellClickAction.RowSelect;

			Layout.ScrollStyle = ScrollStyle.Immediate;
			Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains;

			Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;

			Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;

			// Status
			UltraGridColumn uccErrorType = band.Columns["ErrorType"];
			uccErrorType.Header.VisiblePosition = 0;
			// Setting MinWidth and MaxWidth to the current width keeps the column at that width.
			uccErrorType.LockedWidth = true;
			uccErrorType.MinWidth = uccErrorType.Width;
			uccErrorType.MaxWidth = uccErrorType.Width;

			// description
			UltraGridColumn uccDescription = band.Columns["Description"];
			uccDescription.Header.VisiblePosition = 1;

			// context
			UltraGridColumn uccContext = band.Columns["Context"];
			uccContext.Hidden = true;

			// Add a column for actions
			if (!band.Columns.Exists(ACTIONS_COLUMN_KEY)) {
				UltraGridColumn uccActions = band.Columns.Add(ACTIONS_COLUMN_KEY);
				// The container editor draws uddbActionsRenderer in idle cells and swaps in
				// uddbActionsEditor when a cell is edited, so a click opens the Actions popup.
				uccActions.EditorComponent = this.ultraControlContainerEditor1;
				uccActions.Header.VisiblePosition = 0;
				uccActions.Header.Caption = " ";
				uccActions.CellClickAction = CellClickAction.Edit;
				// The Actions column holds no error data, so its filter-row cell is hidden.
				UltraGridRow filterRow = Layout.Rows.FilterRow;
				UltraGridCell cell = filterRow.Cells[ACTIONS_COLUMN_KEY];
				cell.Hidden = true;

				uccActions.FilterClearButtonVisible = Infragistics.Win.DefaultableBoolean.False;
				uccActions.FilterOperandStyle = FilterOperandStyle.DisallowCustom;
			}

			// Add a column for Error help
			if (!band.Columns.Exists(ERRORHELP_COLUMN_KEY)) {
				UltraGridColumn uccErrorHelp = band.Columns.Add(ERRORHELP_COLUMN_KEY);
				// As a button column, clicks raise ClickCellButton, which opens the help dialog.
				uccErrorHelp.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button;
				uccErrorHelp.Header.VisiblePosition = 1;
				uccErrorHelp.Header.Caption = " ";
				uccErrorHelp.CellButtonAppearance.Image = Utilities.GetImageResource(CachedImage.ErrorHelp);
				uccErrorHelp.CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center;
				uccErrorHelp.CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle;
				uccErrorHelp.CellClickAction = CellClickAction.Edit;

				// The help column's filter-row cell is hidden for the same reason as the Actions
				// column.
				UltraGridRow filterRow = Layout.Rows.FilterRow;
				UltraGridCell cell = filterRow.Cells[ERRORHELP_COLUMN_KEY];
				cell.Hidden = true;

				uccErrorHelp.FilterClearButtonVisible = Infragistics.Win.DefaultableBoolean.False;
				uccErrorHelp.FilterOperandStyle = FilterOperandStyle.DisallowCustom;
			}

			foreach (UltraGridColumn column in band.Columns) {
				// Buttons show in every row, not only in the cell being edited.
				column.ButtonDisplayStyle = ButtonDisplayStyle.Always;
			}

			// Sorts ascending by ErrorType. The third argument groups by it, which the designer's
			// OutlookGroupBy view style shows as group rows.
			band.SortedColumns.Add("ErrorType", false, true);

			// AutoFit the columns to be aesthetically pleasing
			Layout.PerformAutoResizeColumns(false, PerformAutoSizeType.VisibleRows, AutoResizeColumnWidthOptions.IncludeHeader | AutoResizeColumnWidthOptions.IncludeCells | AutoResizeColumnWidthOptions.IncludeSummaryRows);

		}

		private void ugErrorsList_InitializeRow(object sender, InitializeRowEventArgs e) {

			// ReInitialize is false only on a row's first initialization, so these values are set
			// once per row.
			if (!e.ReInitialize) {

				// Set the value for the actions column
				if (e.Row.Cells.Exists(ACTIONS_COLUMN_KEY))
					e.Row.Cells[ACTIONS_COLUMN_KEY].Value = ACTIONS_COLUMN_KEY;

				// Set the tool tip for the error help column
				if (e.Row.Cells.Exists(ERRORHELP_COLUMN_KEY))
					e.Row.Cells[ERRORHELP_COLUMN_KEY].ToolTipText = "Click here for more detailed information about this error and how to fix it.";
			}
		}

		private void ultraToolbarsManager1_BeforeToolDropdown(object sender, BeforeToolDropdownEventArgs e) {

			string key = e.Tool.Key;

			// Only the Actions popup needs its tools recalculated from the active row.
			if (key == ACTIONS_COLUMN_KEY)
				this.EnableActions();

		}

		private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e) {

			string key = e.Tool.Key;

			// Each case uses the path that EnableActions stored in the tool's Tag. Process.Start
			// on a file path opens that file with its associated application.
			switch (key) {
				case "Open Solution in Visual Studio":
					// Start Visual Studio
					Process.Start(e.Tool.SharedProps.Tag.ToString());
					break;
				case "Open VB Solution":
					// Start Visual Studio
					Process.Start(e.Tool.SharedProps.Tag.ToString());
					break;
				case "Open CS Solution":
					// Start Visual Studio
					Process.Start(e.Tool.SharedProps.Tag.ToString());
					break;
				case "Rebuild Solution":
					// Rebuild gets the same solution path that EnableActions stored for
					// AssemblyFileForProjectNotFound.
					Utilities.BuildSolution(e.Tool.SharedProps.Tag.ToString());
					break;
			}

		}

		private void btnOpenRootSamplesDirectory_Click(object sender, EventArgs e)
		{
			string rootDirectory = SampleData.RootSamplesFolder;

			// The folder is checked again at click time, and the button is disabled if the folder
			// has gone.
			this.btnOpenRootSamplesDirectory.Enabled = DoesDirectoryExist(rootDirectory);

			if (this.btnOpenRootSamplesDirectory.Enabled)
				Process.Start(rootDirectory);
		}

		private void ugErrorsList_ClickCellButton(object sender, CellEventArgs e) {
			string key = e.Cell.Column.Key;

			switch (key) {
				case ERRORHELP_COLUMN_KEY:
					// The error type is read from the clicked cell's own row, not from the active
					// row.
					ErrorType errorType = (ErrorType)e.Cell.Row.Cells["ErrorType"].Value;
					this.LaunchErrorHelpDialog(errorType);
					break;
			}
		}
		#endregion

	}

}
