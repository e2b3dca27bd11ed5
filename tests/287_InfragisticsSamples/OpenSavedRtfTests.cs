using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Xunit;

// A document saved with a bold and an italic word opens again, twice, in a new document window with its text
// and its formatting, and the program goes on (text loaded before the box was shown lost its formatting, and then ended it).
public class OpenSavedRtfTests
{
	[Fact]
	public void OpenASavedDocumentWithABoldWord_ShowsItsTextAndBoldWord()
	{
		string file = Path.Combine(Path.GetTempPath(), "saved-rtf-" + Guid.NewGuid().ToString("N") + ".rtf");
		List<Exception> errors = new List<Exception>();
		System.Threading.ThreadExceptionEventHandler record = (sender, e) => errors.Add(e.Exception);
		Application.ThreadException += record;
		MainFormTests.Run((form, manager) =>
		{
			MainFormTests.Click(form, manager, "New RTF Document");
			RTFDocumentForm doc = (RTFDocumentForm)form.ActiveMdiChild;
			RichTextBox box = doc.RichTextBox1;
			box.Text = "Plain then bold and italic more";
			box.Select(11, 4);
			box.SelectionFont = new Font(box.SelectionFont, FontStyle.Bold);
			box.Select(20, 6);
			box.SelectionFont = new Font(box.SelectionFont, FontStyle.Italic);
			typeof(RTFDocumentForm).GetMethod("Save", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(doc, new object[] { file });
			doc.Close();
			Application.DoEvents();

			for (int i = 0; i < 2; i++)
			{
				MethodInfo open = typeof(MainForm).GetMethod("OpenDocument", BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(string) }, null);
				RTFDocumentForm opened = (RTFDocumentForm)open.Invoke(form, new object[] { file });
				Application.DoEvents();
				Assert.Empty(errors);
				Assert.False(opened.IsDisposed);
				Assert.Equal("Plain then bold and italic more", opened.RichTextBox1.Text.TrimEnd());
				opened.RichTextBox1.Select(11, 4);
				Assert.True(opened.RichTextBox1.SelectionFont.Bold);
				opened.RichTextBox1.Select(20, 6);
				Assert.True(opened.RichTextBox1.SelectionFont.Italic);
				opened.Close();
				Application.DoEvents();
			}
		});
		Application.ThreadException -= record;
		File.Delete(file);
	}
}
