using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.EmbeddableEditors
{
	/// <summary>
	/// An editor for grid cells that edits rich text in a RichTextBox. Its value is the box's RTF text,
	/// and an RTF file can be loaded into it, by path or through a file dialog. Its element draws a cell's
	/// rich text; in edit mode the box is shown over the cell on the owner's control.
	/// </summary>
	public class RichTextEditor : EmbeddableEditorBase
	{
		private readonly RichTextBox richTextBox = new RichTextBox();
		private readonly RichTextBox renderingBox = new RichTextBox { BorderStyle = BorderStyle.None };

		public RichTextEditor()
		{
			// Under Mono a rich text box that was focused when a dialog opened takes no focus from a click after it closes.
			this.richTextBox.MouseDown += (s, e) => { if (!this.richTextBox.Focused) this.richTextBox.Focus(); };
		}

		/// <summary>The box that holds the text being edited.</summary>
		public RichTextBox RichTextBox
		{
			get { return this.richTextBox; }
		}

		/// <summary>The editor takes text: the RTF it keeps is a string.</summary>
		public override bool CanEditType(Type type)
		{
			return type == typeof(string);
		}

		public override bool CanRenderType(Type type)
		{
			return type == typeof(string);
		}

		/// <summary>The RTF text; a value that is not RTF is taken as plain text, and null or DBNull empties the box.</summary>
		public override object Value
		{
			get { return this.richTextBox.Rtf; }
			set { SetText(this.richTextBox, value); }
		}

		/// <summary>A value that is not RTF is taken as plain text; the box is made first, as it keeps no formatting before.</summary>
		private static void SetText(RichTextBox box, object value)
		{
			string text = value == null || value is DBNull ? string.Empty : value.ToString();
			if (!box.IsHandleCreated)
				box.CreateControl();
			if (text.StartsWith(@"{\rtf", StringComparison.Ordinal))
				box.Rtf = text;
			else
				box.Text = text;
		}

		public override EmbeddableUIElementBase GetEmbeddableElement(UIElement parentElement, EmbeddableEditorOwnerBase owner, object ownerContext, bool includeEditElements, bool reserveSpaceForEditElements, bool drawOuterBorders, bool isToolTip, EmbeddableUIElementBase previousElement)
		{
			if (previousElement is RichTextEditorUIElement && previousElement.Owner == owner && previousElement.OwnerContext == ownerContext)
				return previousElement;
			return new RichTextEditorUIElement(parentElement, owner, this, ownerContext);
		}

		public override Type GetEmbeddableElementType()
		{
			return typeof(RichTextEditorUIElement);
		}

		/// <summary>Draws the rich text of a value in the rectangle.</summary>
		internal void DrawValue(Graphics graphics, Rectangle rect, object value)
		{
			if (rect.Width <= 0 || rect.Height <= 0)
				return;
			SetText(this.renderingBox, value);
			this.renderingBox.Size = rect.Size;
			using (Bitmap bitmap = new Bitmap(rect.Width, rect.Height))
			{
				this.renderingBox.DrawToBitmap(bitmap, new Rectangle(Point.Empty, rect.Size));
				graphics.DrawImage(bitmap, rect.Location);
			}
		}

		/// <summary>The box shows the owner's value over the element being edited, on the owner's control, and takes the focus.</summary>
		protected override void OnAfterEnterEditMode()
		{
			EmbeddableUIElementBase element = this.ElementBeingEdited;
			Control host = element.Owner.GetControl(element.OwnerContext) ?? element.Control;
			this.richTextBox.Bounds = element.RectInsideBorders;
			if (host != null)
			{
				host.Controls.Add(this.richTextBox);
				this.richTextBox.BringToFront();
			}
			this.Value = element.Owner.GetValue(element.OwnerContext);
			this.richTextBox.Focus();
		}

		protected override void OnAfterExitEditMode()
		{
			if (this.richTextBox.Parent != null)
				this.richTextBox.Parent.Controls.Remove(this.richTextBox);
		}

		/// <summary>The keys that move or break lines in the text stay in the box.</summary>
		public override bool IsInputKey(Keys keyData)
		{
			switch (keyData & Keys.KeyCode)
			{
				case Keys.Enter:
				case Keys.Up:
				case Keys.Down:
				case Keys.Left:
				case Keys.Right:
				case Keys.Home:
				case Keys.End:
					return true;
			}
			return false;
		}

		/// <summary>The plain text of the value.</summary>
		public override string CurrentEditText
		{
			get { return this.richTextBox.Text; }
		}

		/// <summary>Loads the RTF file into the editor.</summary>
		public void LoadFile(string path)
		{
			if (!this.richTextBox.IsHandleCreated)
				this.richTextBox.CreateControl();
			this.richTextBox.LoadFile(path, RichTextBoxStreamType.RichText);
		}

		/// <summary>Asks for an RTF file and loads it; nothing changes when the dialog is cancelled.</summary>
		public void LoadFileThroughDialog()
		{
			using (OpenFileDialog dialog = new OpenFileDialog())
			{
				dialog.Filter = "Rich Text Format (*.rtf)|*.rtf|All files (*.*)|*.*";
				if (dialog.ShowDialog() == DialogResult.OK)
					this.LoadFile(dialog.FileName);
			}
		}
	}
}
