/*
 * Tests two forms of the custom-language sample that parse the XML in a text box into a token
 * tree, a coloured rich-text copy and an error count in the status strip. Form1 parses when F7 is
 * pressed in the text box, and the CustomLanguage form parses when its button is clicked. Each
 * test class shows a fresh form, finds controls by name anywhere in its control tree, and raises
 * the protected key or click handler through reflection.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTree;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CustomLanguage.Tests
{
    public class Form1Tests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public Form1Tests()
        {
            form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            // Controls.Find with true searches every nested container. Single throws unless
            // exactly one control has the name.
            return (T)form.Controls.Find(name, true).Single();
        }

        private string Status
        {
            get { return ((StatusStrip)Find<Control>("statusStrip1")).Items["statusErrors"].Text; }
        }

        // Raises the text box's KeyDown the way a key press does.
        private void Press(Keys key)
        {
            // OnKeyDown is looked up on Control and invoked on the text box, so the form's KeyDown
            // subscriber runs as if the key had been pressed.
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(Find<TextBox>("txtCode"), new object[] { new KeyEventArgs(key) });
        }

        [Fact]
        public void F7_ParsesTheSampleXml_IntoTreeColouredTextAndErrorCount()
        {
            TextBox code = Find<TextBox>("txtCode");
            Assert.StartsWith("<?xml version=\"1.0\"", code.Text);

            Press(Keys.F7);

            TreeView tree = Find<TreeView>("tree");
            TreeNode root = tree.Nodes[0];
            Assert.Equal("Root", root.Text);
            Assert.Same(root, tree.SelectedNode);
            Assert.Equal("<", root.Nodes[0].Text);
            Assert.Equal("xml", root.Nodes[2].Text);
            // The tree's root holds one child per token in order: "<" first, then the "xml" name
            // at index 2, and "$" last as the end marker.
            Assert.Equal("$", root.Nodes[root.Nodes.Count - 1].Text);
            Assert.Equal("Errors: 0", Status);

            RichTextBox rich = Find<RichTextBox>("richTextBox1");
            // RichTextBox keeps "\n" line breaks, so both texts are normalised before they are
            // compared.
            Assert.Equal(code.Text.Replace("\r\n", "\n"), rich.Text.Replace("\r\n", "\n"));
            rich.Select(rich.Text.IndexOf("xml"), 1);
            Assert.Equal(Color.DarkRed, rich.SelectionColor);
            // Ten characters after the start of "CDATA" falls inside the section's content, which
            // is coloured dark grey.
            rich.Select(rich.Text.IndexOf("CDATA") + 10, 1);
            Assert.Equal(Color.DarkGray, rich.SelectionColor);
            // One character past "&" is inside the "&amp;" entity.
            rich.Select(rich.Text.IndexOf("&amp;") + 1, 1);
            Assert.Equal(Color.Red, rich.SelectionColor);
        }

        [Fact]
        public void OtherKeys_DoNotParse()
        {
            Press(Keys.Enter);
            // Only F7 starts a parse; Enter leaves the tree empty.
            Assert.Empty(Find<TreeView>("tree").Nodes);
        }

        [Fact]
        public void UnknownCharacter_IsCountedAndShownInRedWithItsMessage()
        {
            // The "#" inside the tag is the only character the grammar does not accept, so the
            // count is 1.
            Find<TextBox>("txtCode").Text = "<?xml?>\n<a #/>";
            Press(Keys.F7);

            Assert.Equal("Errors: 1", Status);
            TreeNode bad = Find<TreeView>("tree").Nodes[0].Nodes.Cast<TreeNode>().Single(n => n.ForeColor == Color.Red);
            Assert.Contains("'#'", bad.Text);
        }

        [Fact]
        public void ParsingTwice_ReplacesTheTree()
        {
            Press(Keys.F7);
            Find<TextBox>("txtCode").Text = "<?xml?>";
            Press(Keys.F7);

            TreeView tree = Find<TreeView>("tree");
            Assert.Single(tree.Nodes);
            // The second parse of "<?xml?>" leaves a single root whose tokens are just that
            // declaration's symbols followed by "$". Nothing from the sample text remains.
            Assert.Equal(new[] { "<", "?", "xml", "?", ">", "$" }, tree.Nodes[0].Nodes.Cast<TreeNode>().Select(n => n.Text));
        }
    }

    public class CustomLanguageFormTests : IDisposable
    {
        private readonly CustomLanguage form = new CustomLanguage();

        public CustomLanguageFormTests()
        {
            form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        private void ClickParse()
        {
            // OnClick is invoked on the UltraButton, which raises its Click event as a user click
            // would.
            typeof(Control).GetMethod("OnClick", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(Find<UltraButton>("btnParse"), new object[] { EventArgs.Empty });
        }

        [Fact]
        public void Load_ShowsTheSampleText_AndParse_FillsTreeAndStatus()
        {
            Assert.Equal("Code Viewer: Custom Language", ((Infragistics.Extension.SampleInfoControl)Find<Control>("sampleInfo")).SampleTitle);
            Assert.Contains("<![CDATA[", Find<TextBox>("txtCode").Text);

            ClickParse();

            UltraTree tree = Find<UltraTree>("ultraTree1");
            UltraTreeNode root = tree.Nodes["Root"];
            Assert.True(root.Selected);
            Assert.Equal("<", root.Nodes[0].Text);
            Assert.Equal("$", root.Nodes[root.Nodes.Count - 1].Text);
            Assert.Equal("Errors: 0", ((StatusStrip)Find<Control>("statusStrip1")).Items["statusErrors"].Text);
        }

        [Fact]
        public void Parse_OfAnUnterminatedEntity_CountsEachStrayCharacter()
        {
            // "&x" has no closing ';', so the parser reports the stray characters with a message
            // beginning "Unexpected character". Here that gives exactly one red node and an error
            // count of 1.
            Find<TextBox>("txtCode").Text = "<?xml?>\n<a>&x\n</a>";
            ClickParse();

            Assert.Equal("Errors: 1", ((StatusStrip)Find<Control>("statusStrip1")).Items["statusErrors"].Text);
            UltraTreeNode bad = Find<UltraTree>("ultraTree1").Nodes["Root"].Nodes.Cast<UltraTreeNode>()
                .Single(n => n.Override.NodeAppearance.ForeColor == Color.Red);
            Assert.StartsWith("Unexpected character", bad.Text);
        }
    }
}
