using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Windows.Forms;

using Infragistics.Documents;
using Infragistics.Documents.Parsing;
using System.Drawing;
using System.IO;
using System.Reflection;

namespace CustomLanguage
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// Stays null if the grammar fails to load; the F7 handler checks for that.
		/// </summary>
		TextDocument _textDocument;

		public Form1()
		{
			InitializeComponent();
			// Load the language from the EBNF file -- if there are errors,
			// they're reported in the load result
			EbnfLoadResult loadResult = Grammar.LoadEbnf(GetEbnf(@"EBNF.XML.ebnf"));
			// Returning here leaves _textDocument null, so F7 parsing does nothing for the whole
			// session.
			if (!loadResult.Success)
			{
				MessageBox.Show(
					string.Format("Ebnf parse operation failed with {0} errors.", loadResult.Errors.Count));
				return;
			}

			// Create a text document of this language
			CreateTextDocument(XMLLanguage.Instance);

			// Set up our initial text
			txtCode.Text = GetXml();

			// Unselect the text
			txtCode.SelectionStart = 0;
			txtCode.SelectionLength = 0;

			// When a key is pressed, parse the text and display the results
			txtCode.KeyDown += new KeyEventHandler(txtCode_KeyDown);
		}

		#region Resource-fetching methods

		/// <summary>
		/// AppendLine ends lines with Environment.NewLine ("\r\n" on Windows), the sequence
		/// SetRichTextBoxText compensates for.
		/// </summary>
		private static string GetXml()
		{
			StringBuilder sb = new StringBuilder();
			sb.AppendLine("<?xml version=\"1.0\" encoding=\"utf-8\"?>");
			sb.AppendLine("<root>");
			sb.AppendLine("  <node>");
			sb.AppendLine(Properties.Resources.PlainText);
			sb.AppendLine(Properties.Resources.Entities);
			sb.AppendLine(Properties.Resources.CData);
			sb.AppendLine(Properties.Resources.Attributes);
			sb.AppendLine("  </node>");
			sb.AppendLine("</root>");
			return sb.ToString();
		}

		private static string GetEbnf(string resourceName)
		{
			string ebnf = null;
			// The type overload prefixes the name with Form1's namespace, so the embedded resource
			// must be named CustomLanguage.EBNF.XML.ebnf.
			using (Stream resourceStream = typeof(Form1).Module.Assembly.GetManifestResourceStream(typeof(Form1), resourceName))
			{
				// If the resource stream could not be found, return null and let the caller handle it
				if (resourceStream == null)
					return ebnf;

				using (StreamReader sr = new StreamReader(resourceStream))
				{
					ebnf = sr.ReadToEnd();
				}
			}
			return ebnf;
		}

		#endregion

		#region Text Document-related methods

		private void CreateTextDocument(LanguageBase language)
		{
			// Create the text document and assign it to our private field
			_textDocument = new TextDocument();

			// Set our language property with the language we pass in
			_textDocument.Language = language;
		}

		private void PopulateTree(SyntaxTree syntaxTree)
		{
			// Clear any existing nodes
			tree.Nodes.Clear();

			// Add a root TreeNode that will be the root node of the parse tree
			TreeNode syntaxTreeRootTreeNode = tree.Nodes.Add("Root");

			// Parse the children of the root syntax node
			PopulateTree(syntaxTree.RootNode, syntaxTreeRootTreeNode);

			// Expand the entire tree
			tree.ExpandAll();

			// Select the root node
			tree.SelectedNode = syntaxTreeRootTreeNode;
		}

		private static void PopulateTree(SyntaxNode syntaxNode, TreeNode treeNode)
		{
			// If the syntax node is null, exit
			if (syntaxNode == null)
				return;

			// For each of the child nodes...
			for (int i = 0, count = syntaxNode.ChildCount; i < count; i++)
			{
				SyntaxNode childNode = syntaxNode.GetChild(i);

				// If the node is a "terminal" node that represents the end of a stream, it isn't a "real" token and just
				// gets added to the tree as "$"
				var terminalNode = childNode.Symbol as TerminalSymbol;
				if (terminalNode != null && terminalNode.IsEndOfStream)
				{
					// NOTE: We do not recurse through this node
					treeNode.Nodes.Add("$");
					// Return, not continue: any siblings after the end-of-stream node are not
					// added.
					return;
				}

				// Create a tree node and add it to the children of the tree node that was passed in
				TreeNode childTreeNode = new TreeNode();

				// Tokens show their source text; rule nodes show their symbol name.
				childTreeNode.Text = childNode.IsTokenNode ? childNode.GetText() : childNode.Symbol.Name;
				treeNode.Nodes.Add(childTreeNode);

				// If the node being parsed is a non-token node, add its child nodes to the tree
				if (!childNode.IsTokenNode)
				{
					childTreeNode.ForeColor = Color.Blue;
					PopulateTree(childNode, childTreeNode);
				}
				// If it's a token node with diagnostics, show the diagnostics in the tree
				else if (childNode.ContainsDiagnostics)
				{
					childTreeNode.ForeColor = Color.Red;

					// Show only one error message
					NodeDiagnostic firstDiagnostic = childNode.GetDiagnostics().FirstOrDefault();
					if (firstDiagnostic.Node.Equals(childNode) || childNode.IsTokenNode)
						childTreeNode.Text = firstDiagnostic.Message;
				}
			}
		}

		private void SetRichTextBoxText(SyntaxTree tree)
		{
			// Get the text snapshot for the given text document
			TextDocumentSnapshot textSnapshot = tree.Snapshot;
			
			// Return all the leaf nodes from the tree
			IEnumerable<Token> leaves = textSnapshot.GetTokens(0, filter: null, blockLevelOnly: false, termLevelOnly: false);

			// Populate the RichText box
			RichTextBox richText = richTextBox1;
			// Assigning Text drops earlier coloring, so it must come before the token loop.
			richText.Text = textSnapshot.GetText();
			int offsetAdjust = 0;

			// For each of the tokens...
			foreach (Token token in leaves)
			{
				string tokenText = token.Text;
				// Empty tokens have nothing to color.
				if (tokenText.Length == 0)
					continue;

				// Skip CR/LF
				if (tokenText.Equals("\r\n"))
				{
					// RichTextBox stores a line break as a single "\n", so each "\r\n" token
					// shifts later offsets back by one. Example: a token at offset 10 after two
					// CRLFs is selected at 8.
					offsetAdjust++;
					continue;
				}

				// Color the token's text according to its terminal symbol
				richText.Select(token.OverallOffset - offsetAdjust, tokenText.Length);

				Color c = XMLLanguage.GetColor(token.TerminalSymbol);
				richText.SelectionColor = c;
			}
		}

		#endregion

		#region Event handler methods

		private void txtCode_KeyDown(object sender, KeyEventArgs e)
		{
			TextBox codeTextBox = sender as TextBox;
			if (e.KeyCode == Keys.F7 && _textDocument != null)
			{
				// Clear the text of the document, then get the text in the textbox and append it
				_textDocument.Delete();
				if (codeTextBox != null)
					_textDocument.Append(codeTextBox.Text);

				// Parse the text document, then populate the TreeView
				_textDocument.Parse();
				PopulateTree(_textDocument.SyntaxTree);
				SetRichTextBoxText(_textDocument.SyntaxTree);

				// Get the encountered errors and display the count in the label
				List<NodeDiagnostic> nodeDiagnostics = new List<NodeDiagnostic>(_textDocument.SyntaxTree.RootNode.GetDiagnostics());
				// ErrorString must contain a {0} placeholder for the count.
				statusErrors.Text = string.Format(Properties.Resources.ErrorString, nodeDiagnostics.Count);
			}
		}

		#endregion
	}
}
