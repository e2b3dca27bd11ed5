// Stand-in for the vendor control library (not its code): the grid hosts a column's own embeddable editor (the rest of the grid is
// in UltraGrid.cs). An editor that gives an element of its own (GetEmbeddableElement, e.g. 353's rich text editor) draws each of
// the column's cells with it; in edit mode the editor shows its own editing control on the grid (EnterEditMode on the cell's
// element), the grid's keys that the editor doesn't take (IsInputKey) and leaving the control end the edit, and the value the
// editor ends with, where it changed, is written back to the cell.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private EmbeddableEditorBase hostedEditor;
		private object hostedEditorStartValue;

		/// <summary>The element the cell's editor draws the cell with, placed on the cell (null for the stand-in's own editors, which leave the drawing to the grid).</summary>
		private EmbeddableUIElementBase GetEditorElement(UltraGridCell cell, Rectangle bounds)
		{
			EmbeddableEditorBase editor = cell.EditorResolved;
			EmbeddableUIElementBase element = editor == null ? null : editor.GetEmbeddableElement(this.displayLayout.UIElement, CellEditorOwner.Instance, cell, true, true, true, false, null);
			if (element != null)
				element.Rect = bounds;
			return element;
		}

		private bool DrawEditorElement(Graphics graphics, UltraGridCell cell, Rectangle bounds)
		{
			EmbeddableUIElementBase element = this.GetEditorElement(cell, bounds);
			if (element == null)
				return false;
			element.DrawElement(graphics);
			return true;
		}

		/// <summary>Edits the cell in its editor's own element: false where the editor draws no element or shows no control to edit in.</summary>
		private bool BeginEditorEdit(UltraGridCell cell, Rectangle bounds)
		{
			EmbeddableUIElementBase element = this.GetEditorElement(cell, bounds);
			if (element == null)
				return false;
			EmbeddableEditorBase editor = element.Editor;
			Control shown = null;
			ControlEventHandler added = (s, e) => shown = e.Control;
			this.ControlAdded += added;
			bool entered = editor.EnterEditMode(element);
			this.ControlAdded -= added;
			if (!entered)
				return false;
			shown = shown ?? this.Controls.Cast<Control>().FirstOrDefault(c => c.ContainsFocus);
			if (shown == null)
			{
				editor.ExitEditMode(true, false);
				return false;
			}
			this.hostedEditor = editor;
			this.hostedEditorStartValue = editor.Value;
			this.editCell = cell;
			this.editControl = shown;
			cell.EnterEditMode(true);
			shown.KeyDown += this.OnEditControlKeyDown;
			shown.PreviewKeyDown += this.OnHostedEditorPreviewKeyDown;
			shown.TextChanged += this.OnHostedEditorTextChanged;
			shown.Leave += this.OnHostedEditorLeave;
			if (!shown.ContainsFocus)
				shown.Focus();
			if (this.AfterEnterEditMode != null)
				this.AfterEnterEditMode(this, EventArgs.Empty);
			return true;
		}

		/// <summary>Ends the hosted editor's edit (false where no editor of a column is hosted): the grid's handlers come off its control and the editor takes its control away; the commit stands only where the editor's value changed, and that value is the new one.</summary>
		private bool EndEditorEdit(Control control, ref bool commit, ref object newValue)
		{
			EmbeddableEditorBase editor = this.hostedEditor;
			if (editor == null)
				return false;
			this.hostedEditor = null;
			newValue = editor.Value;
			commit = commit && !object.Equals(newValue, this.hostedEditorStartValue);
			control.KeyDown -= this.OnEditControlKeyDown;
			control.PreviewKeyDown -= this.OnHostedEditorPreviewKeyDown;
			control.TextChanged -= this.OnHostedEditorTextChanged;
			control.Leave -= this.OnHostedEditorLeave;
			editor.ExitEditMode(true, commit);
			return true;
		}

		/// <summary>Tab reaches the grid's key handling unless the editor takes it.</summary>
		private void OnHostedEditorPreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
		{
			if (e.KeyCode == Keys.Tab)
				e.IsInputKey = true;
		}

		private void OnHostedEditorTextChanged(object sender, EventArgs e)
		{
			if (this.editCell != null)
				this.RaiseCellChange(this.editCell);
		}

		private void OnHostedEditorLeave(object sender, EventArgs e)
		{
			this.EndCellEdit(true);
		}
	}
}
