/*
 * Adapts the shared spreadsheet cell-edit logic to the WinForms control, using the control's
 * FormattedLinkEditor as the in-cell editor. When edit mode starts, the cell value is loaded into
 * the control as formatted text and the editor is put into edit mode. The cell's vertical
 * alignment is then mapped onto the editor's vertical distribution. Last, typed initial text is
 * queued, or all text is selected. Undo, redo, cut, copy and paste go straight to the editor and
 * then resync the formula text box. Caret positioning replays a left mouse-down at the matching
 * client point.
 */
using System;
using System.Linq;
using Infragistics.Controls.Grids;
using Infragistics.Controls.Grids.Core;
using Infragistics.Documents.Excel;
using Infragistics.Win.UltraWinSpreadsheet.UIElements;
using Infragistics.Win.FormattedLinkLabel;
using System.Windows.Forms;
using System.Drawing;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	internal class WfSpreadsheetCellEditManager : SpreadsheetCellEditManager<FormattedLinkEditor>
	{
		private readonly UltraSpreadsheet _control;

		internal WfSpreadsheetCellEditManager( UltraSpreadsheet control ): base( control.Implementation )
		{
			_control = control;
		}

		/// <summary>
		/// Returns the font that the render cache's text-metrics provider gives for the edit cell's
		/// format; the cast requires the sheet's render cache to be a WfSpreadsheetRenderCache.
		/// </summary>
		internal Font GetBaseFont()
		{
			return ( (WfSpreadsheetRenderCache)this.SheetManager.OwnerState.RenderCache ).GetWinFormsTextMetricsProviderFont( this.EditInfo.Format );
		}

		internal void UpdateEditModeFontInternal()
		{
			this.UpdateEditModeFont();
		}

		#region CommandSupport

		internal override bool CanRedo
		{
			get
			{
				FormattedLinkEditor editor;
				// False when no editor can be obtained; otherwise true only if the CanRedo flag is
				// set in the editor's state.
				return this.TryGetEditor( out editor ) && (editor.CurrentState & FormattedLinkEditorState.CanRedo) == FormattedLinkEditorState.CanRedo;
			}
		}

		internal override bool CanUndo
		{
			get
			{
				FormattedLinkEditor editor;
				return this.TryGetEditor( out editor ) && (editor.CurrentState & FormattedLinkEditorState.CanUndo) == FormattedLinkEditorState.CanUndo;
			}
		}

		protected override FormattedLinkEditor Editor
		{
			get { return this._control.CellEditor; }
		}

		protected override bool CanExecuteCommandOverride( SpreadsheetCommandType command, FormattedLinkEditor editor )
		{
			return base.CanExecuteCommandOverride( command, editor );
		}

		protected override bool ExecuteCommandOverride( SpreadsheetCommandType command, FormattedLinkEditor editor )
		{
			// Each of these five commands runs on the editor without the two extra flags, then the
			// formula text box is resynced to the editor and true is returned; every other command
			// falls through to the base handling.
			switch ( command )
			{
				case SpreadsheetCommandType.Undo:
					editor.PerformAction( FormattedLinkEditorAction.Undo, false, false );
					this.Control.SynchFormulaTextBoxToCellSelectionifNeeded();
					return true;

				case SpreadsheetCommandType.Redo:
					editor.PerformAction( FormattedLinkEditorAction.Redo, false, false );
					this.Control.SynchFormulaTextBoxToCellSelectionifNeeded();
					return true;

				case SpreadsheetCommandType.Cut:
					editor.PerformAction( FormattedLinkEditorAction.Cut, false, false );
					this.Control.SynchFormulaTextBoxToCellSelectionifNeeded();
					return true;

				case SpreadsheetCommandType.Copy:
					editor.PerformAction( FormattedLinkEditorAction.Copy, false, false );
					this.Control.SynchFormulaTextBoxToCellSelectionifNeeded();
					return true;

				case SpreadsheetCommandType.Paste:
					editor.PerformAction( FormattedLinkEditorAction.Paste, false, false );
					this.Control.SynchFormulaTextBoxToCellSelectionifNeeded();
					return true;
			}

			return base.ExecuteCommandOverride( command, editor );
		}
		#endregion //CommandSupport

		#region EnterEditModeSupport

		protected override bool IsCapableOfEditMode
		{
			// Edit mode is only possible once the control's window handle exists.
			get { return this._control.IsHandleCreated; }
		}

		protected override void OnEnteredEditMode( string initialText, bool disableArrowKeyNavigation, bool skipShiftFocus, bool preserveStateForIme )
		{
			SpreadsheetCell cell = this.EditCell;
			object value = this.SheetManager.GetCellValue( cell );

			// A FormattedString keeps its per-run formatting; any other value is first turned into
			// edit text using the worksheet and the cell's format, then built into a document in
			// the same way.
			if ( value is FormattedString )
			{
				var ai = this.EditInfo.ValueInfo;
				var formattedText = Infragistics.Controls.Grids.Core.SpreadsheetUtilities.CreateFormattedTextDocument( 
					(FormattedString)value,
					ai.HorizontalAlignment.ToIGTextAlignment(),
					this.EditInfo.Format,
					this.EditInfo.IsVisitedHyperlink );

				this.Control.CellValue = SpreadsheetUtilities.CreateFormattedText( formattedText, this.Control.Workbook, this.SheetManager.ZoomLevel, true );
			}
			else
			{
				string text = Infragistics.Controls.Grids.Core.SpreadsheetUtilities.GetEditText( value, this.SheetManager.Worksheet, this.EditInfo.Format );
				var ai = this.EditInfo.ValueInfo;
				var formattedText = Infragistics.Controls.Grids.Core.SpreadsheetUtilities.CreateFormattedTextDocument( 
					text,
					this.Control.Workbook,
					ai.HorizontalAlignment.ToIGTextAlignment(),
					this.EditInfo.Format,
					this.EditInfo.IsVisitedHyperlink );

				this.Control.CellValue = SpreadsheetUtilities.CreateFormattedText( formattedText, this.Control.Workbook, this.SheetManager.ZoomLevel, true );
			}

			// Focus is shifted to the editor unless the caller asked to skip it.
			this.Control.EnsureCellEditorInEditMode( !skipShiftFocus );

			// Reset the VerticalDistribution.
			var fmvp = this.Control.GetFormattedTextElementForTheInPlaceEditor();

			// Default, Top, Center and Bottom clear the vertical distribution; Distributed maps to
			// Justify and Justify maps to Align.
			if ( fmvp != null)
			{
				var va = this.EditInfo.ValueInfo.VerticalAlignment;
				switch ( va )
				{
					case VerticalCellAlignment.Default:
					case VerticalCellAlignment.Top:
					case VerticalCellAlignment.Center:
					case VerticalCellAlignment.Bottom:
						SpreadsheetUtilities.ConvertToVAlign( va );
						fmvp.VerticalDistribution = null;
						break;

					case VerticalCellAlignment.Distributed:
						fmvp.VerticalDistribution = VerticalDistribution.Justify;
						break;

					case VerticalCellAlignment.Justify:
						fmvp.VerticalDistribution = VerticalDistribution.Align;
						break;
				}
			}

			// Initial text is applied through BeginInvoke, so it is set on the control's message
			// loop after this method returns. Without initial text, and unless IME state must be
			// kept, the element tree is verified so the editor exists, and then all of its text is
			// selected.
			if ( initialText != null)
			{
				this.Control.BeginInvoke( new SetInitialCellTextAfterEnteringEditModeDelegate( this.Control.SetInitialCellTextAfterEnteringEditMode ), initialText );
			}
			else if ( ! preserveStateForIme )
			{
				this.Control.UIElement.VerifyChildElements();

				FormattedLinkEditor le;

				if ( this.TryGetEditor( out le ) )
				{
					le.PerformAction( FormattedLinkEditorAction.SelectAll, false, false );
				}
			}
		}

			#endregion //EnterEditModeSupport

		protected override void OnBringEditCellIntoView()
		{
			// Bringing the edit cell into view only re-verifies the control's child UI elements.
			this._control.UIElement.VerifyChildElements();
		}

		/// <summary>
		/// Takes the editor's measured pixel width, removes 4 pixels, converts to unzoomed units
		/// and adds the cell's left and right indents. Example: 204 pixels at zoom 2 with indents 1
		/// and 1 gives 200 / 2 + 2 = 102.
		/// </summary>
		protected override double CalculatePreferredEditorWidth()
		{
			UltraSpreadsheet control = this.Control;
			Size cellEditSize = control.CellEditor.GetSize( control.CellEditorOwner, control.cellEditorOwnerContext, false, true, false );
			Size valueSize = cellEditSize;
			valueSize.Width -= 4;

			return valueSize.Width / this.SheetManager.ZoomLevel + (this.EditInfo.ValueInfo.LeftIndent +
			                this.EditInfo.ValueInfo.RightIndent);
		}

		/// <summary>
		/// This control places no per-pane limit on entering edit mode.
		/// </summary>
		protected override bool CanEnterEditMode( SpreadsheetPane pane )
		{
			return true;
		}

		protected override EditModeWorkbookFont CreateEditFont()
		{
			return new WfEditModeWorkbookFont( this );
		}

		/// <summary>
		/// Wraps the editor, its owner and context with the cell format, the base font and the
		/// current zoom, so the base logic can read the value being edited.
		/// </summary>
		protected override ISpreadsheetEditorValue GetCurrentValueOverride()
		{
			UltraSpreadsheet control = this.Control;
			return new SpreadsheetEditorValue( control.CellEditor, control.CellEditorOwner, control.cellEditorOwnerContext,
				this.EditInfo.Format, this.GetBaseFont(), this.SheetManager.ZoomLevel );
		}



		protected override void OnExitedEditMode()
		{
			
			// Takes the control's cell editor out of edit mode.
			this.Control.CellEditor.ExitEditMode( true, false );
		}

		#region Base Overrides

		/// <summary>
		/// No work is done here for this notification.
		/// </summary>
		internal override void InitializeNotInEditCellValue()
		{
		}

		/// <summary>
		/// No work is done here for this notification.
		/// </summary>
		internal override void OnCellEditModeChanged()
		{

		}

		/// <summary>
		/// Rebuilds the element tree, then stops silently if there is no pane, pane element, editor
		/// or edited element. Otherwise it sends a single left-button mouse-down to the child
		/// element under the point.
		/// </summary>
		internal override void PositionCaret( PointF relativePt, bool captureMouse )
		{
			var uiElement = this._control.UIElement;
			if ( uiElement == null || uiElement.Disposed )
			{
				// Shouldn't ever happen given the method is called from a ui element methods like OnDragging but just in case
				return;
			}

			uiElement.VerifyChildElements();

			SpreadsheetPane pane = this.PaneForEditor;
			if (pane == null)
				return;

			var paneElement = (SpreadsheetPaneUIElement)pane.Panel;
			if (paneElement == null)
				return;

			FormattedLinkEditor editor;
			if ( !this.TryGetEditor( out editor ) )
				return;

			var editElement = editor.ElementBeingEdited;
			if (editElement == null)
				return;

			// The pane-relative point is shifted by the pane element's origin and rounded half
			// away from zero, so 10.5 becomes 11 and -10.5 becomes -11.
			int clientX = (int)Math.Round( relativePt.X + paneElement.Rect.X, MidpointRounding.AwayFromZero );
			int clientY = (int)Math.Round( relativePt.Y + paneElement.Rect.Y, MidpointRounding.AwayFromZero );

			var childAtPoint = editElement.ElementFromPoint( new Point(clientX, clientY) );
			if ( childAtPoint != null )
			{
				var me = new System.Windows.Forms.MouseEventArgs( MouseButtons.Left,
					1, clientX, clientY, 0 );

				UIElement captured = null;
				childAtPoint.OnMouseDown( me, false, ref captured );

				// When the clicked element asks to capture the mouse, capture is routed to it so
				// later drag events reach that element.
				if ( captured != null )
					this.Control.UIElement.ControlElement.CaptureMouseForElement( captured );
			}
		}

		internal override void UpdateFormulaText()
		{
			// While the cell is being edited the formula text box is left alone; otherwise it
			// shows the active cell's text.
			if ( !this.Control.IsInEditMode )
				this.Control.FormulaTextBoxValue = this.GetActiveCellTextForFormulaBar();
		}

		#endregion //Base Overrides
		#region Control

		#region Properties
		public UltraSpreadsheet Control
		{
			get { return this._control; }
		}
		#endregion //Properties

		#region Delegates

		/// <summary>
		/// Signature used to queue SetInitialCellTextAfterEnteringEditMode through BeginInvoke.
		/// </summary>
		delegate void SetInitialCellTextAfterEnteringEditModeDelegate( string initialText );

		#endregion //Delegates

		#endregion //Control

	}
}
