using System;
using System.Windows.Forms;

namespace Infragistics.Win.EmbeddableEditors
{
	/// <summary>
	/// An editor for grid cells that edits rich text in a RichTextBox. Its value is the box's RTF text,
	/// and an RTF file can be loaded into it, by path or through a file dialog.
	/// </summary>
	public class RichTextEditor : EmbeddableEditorBase
	{
		private readonly RichTextBox richTextBox = new RichTextBox();

		public RichTextEditor()
		{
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
			set
			{
				string text = value == null || value is DBNull ? string.Empty : value.ToString();
				if (text.StartsWith(@"{\rtf", StringComparison.Ordinal))
					this.richTextBox.Rtf = text;
				else
					this.richTextBox.Text = text;
			}
		}

		/// <summary>The plain text of the value.</summary>
		public override string CurrentEditText
		{
			get { return this.richTextBox.Text; }
		}

		/// <summary>Loads the RTF file into the editor.</summary>
		public void LoadFile(string path)
		{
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
