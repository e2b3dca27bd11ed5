/*
 * Shows the CodeView form with and without code and checks the line count label and what the copy
 * button does to the clipboard; the view is closed in finally even when an assert fails.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics;
using Xunit;

namespace AllDayEvents.Tests
{
    public class CodeViewTests
    {
        [Fact]
        public void Load_CountsTheLines_AndCopyPutsTheCodeOnTheClipboard()
        {
            var view = new CodeView();
            try
            {
                // Set before Show, so the count made on load sees three lines.
                view.richTextBox1.Text = "int a;\nint b;\nint c;";
                view.Show();
                Assert.Equal("3", view.lblCodeCount.Text);

                ((Button)view.Controls.Find("btnCopyClipboard", true).Single()).PerformClick();

                // Line breaks are turned back into LF, so the check holds whether the clipboard
                // carries CRLF or LF.
                Assert.Equal("int a;\nint b;\nint c;", Clipboard.GetText().Replace("\r\n", "\n"));
            }
            finally
            {
                view.Close();
            }
        }

        [Fact]
        public void Copy_WithNoCode_LeavesTheClipboardAsItWas()
        {
            // A known value first, so an untouched clipboard can be told apart.
            Clipboard.SetText("kept");
            var view = new CodeView();
            try
            {
                view.Show();
                Assert.Equal("0", view.lblCodeCount.Text);

                ((Button)view.Controls.Find("btnCopyClipboard", true).Single()).PerformClick();

                Assert.Equal("kept", Clipboard.GetText());
            }
            finally
            {
                view.Close();
            }
        }
    }
}
