/*
 * Loads an EBNF grammar from an embedded resource, then builds one text document that uses the XML
 * language and fills the left text box with sample XML. Each click on the parse button replaces
 * the document's text with the text box contents and parses it. The resulting syntax tree feeds
 * three outputs: the tree control shows the node hierarchy, the rich text box shows the text
 * colored per token, and the status label shows the diagnostic count. If the grammar fails to
 * load, the constructor returns before the document is created or any handler is attached.
 */
#region Using directives

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;

using Infragistics.Documents;
using Infragistics.Documents.Parsing;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTree;
using Infragistics.Extension;

#endregion // Using directives

namespace CustomLanguage
{
	public partial class CustomLanguage : System.Windows.Forms.Form
	{
		#region Member Variables

		/// <summary>
		/// Created once in the constructor and reused by every parse; it stays null if the grammar
		/// failed to load.
		/// </summary>
		private Infragistics.Documents.TextDocument	_textDocument;

		#endregion Member Variables

		#region Constructor

		public CustomLanguage()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			//
			// Load the EBNF for the grammar from embedded resource.
			//
			Infragistics.Documents.Parsing.EbnfLoadResult result = Infragistics.Documents.Parsing.Grammar.LoadEbnf( GetEbnf( "EBNF.XML.ebnf" ) );
			// On failure the rest of the constructor is skipped, so the text box stays empty and
			// neither the Load nor the Click handler is wired.
			if ( false == result.Success )
			{
				MessageBox.Show( string.Format( "Ebnf parse operation failed with {0} errors.", result.Errors.Count ) );
				return;
			}

			CreateTextDocument( XMLLanguage.Instance );

			txtCode.Text = GetXml( );

			// Places the caret at the start with nothing selected after the text is assigned.
			txtCode.SelectionStart = 0;
			txtCode.SelectionLength = 0;

			this.Load += new EventHandler( this.Form1Load );
			this.btnParse.Click += new EventHandler( this.btnParse_Click );
		}

		private void Form1Load( object sender, EventArgs e )
		{
			this.InitializeForm( );
		}

		private void btnParse_Click( object sender, EventArgs e )
		{
			string xml = this.txtCode.Text;

			// Returns when no document exists, so a click does nothing in that case.
			if (null == this._textDocument)
				return;

			// Wipe out existing document text.			
			this._textDocument.Delete();
			
			// Load the document with text.
			if (xml != null)
				this._textDocument.Append(xml);

			// Parse the document.			
			this._textDocument.Parse();			

			// Populate the syntax tree control.
			this.PopulateTree(_textDocument.SyntaxTree);

			this.SetRichTextBoxText(_textDocument.SyntaxTree);

			// Gathers the root node's diagnostics and formats their count into the resource
			// string's placeholder, so an error-free parse shows a count of 0.
			List<NodeDiagnostic> diagnostics = new List<NodeDiagnostic>( this._textDocument.SyntaxTree.RootNode.GetDiagnostics( ) );			
			this.statusErrors.Text = string.Format( global::CustomLanguage.Properties.Resources.ErrorString, diagnostics.Count );

			this.ultraTree1.ExpandAll( );
		}

		#endregion // Constructor


		#region InitializeForm
		/// <summary>
		/// Sets properties on form and controls it contains.
		/// </summary>
		public void InitializeForm()
		{
			// Set the header text
			this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

			FormManager.LoadImagesFor(this,this.SplitterTop,this.SplitterRight,null);

            
			// Initialize Sample Info properties
			sampleInfo.SampleDescription = global::CustomLanguage.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
			sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
			sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

			this.btnParse.Font = new Font(FontFamily.GenericSansSerif, 10f);
			this.lblSourceXMLData.Font = new Font(FontFamily.GenericSansSerif, 10f);
			this.lblTargetXMLData.Font = new Font(FontFamily.GenericSansSerif, 10f);
		}
		#endregion // InitializeForm

		private static string GetXml( )
		{
			StringBuilder builder = new StringBuilder( );

			builder.AppendLine( "<?xml version=\"1.0\" encoding=\"utf-8\"?>" );
			builder.AppendLine( "<root>" );
			builder.AppendLine( "  <node>" );
			builder.AppendLine( global::CustomLanguage.Properties.Resources.PlainText );
			builder.AppendLine( global::CustomLanguage.Properties.Resources.Entities );
			builder.AppendLine( global::CustomLanguage.Properties.Resources.CData );
			builder.AppendLine( global::CustomLanguage.Properties.Resources.Attributes );
			builder.AppendLine( "  </node>"  );
			builder.AppendLine( "</root>" );

			return builder.ToString( );
		}

		private static string GetEbnf( string resourceName )
		{
			using (Stream resourceStream = typeof(CustomLanguage).Module.Assembly.GetManifestResourceStream(typeof(CustomLanguage), resourceName))
			{
				if (resourceStream == null)
					return null;

				using (var streamReader = new StreamReader(resourceStream))
				{
					return streamReader.ReadToEnd();
				}
			}
		}

		private void CreateTextDocument( LanguageBase language )
		{
			this._textDocument = 
				new TextDocument( ) 
				{ 
					Language = language
				};
		}

		/// <summary>
		/// Rebuilds the tree on every parse, clearing the nodes from the previous run and hanging
		/// the whole syntax tree under a single "Root" node.
		/// </summary>
		private void PopulateTree( SyntaxTree syntaxTree )
		{
			this.ultraTree1.Nodes.Clear( );

			// Seed the tree with a root node.
			UltraTreeNode rootNode = this.ultraTree1.Nodes.Add( "Root" );

			// Recursively populate each child node.
			PopulateTree( syntaxTree.RootNode, rootNode );

			this.ultraTree1.ExpandAll( );
			this.ultraTree1.Nodes[ "Root" ].Selected = true;
		}

		/// <summary>
		/// Shows non-token nodes in blue by symbol name and descends into them. Token nodes show
		/// their own text, or red text when they carry diagnostics. The end-of-stream terminal adds
		/// "$" and stops the walk at that level, skipping any later siblings.
		/// </summary>
		private static void PopulateTree( SyntaxNode syntaxNode, UltraTreeNode treeNode )
		{
			if (null == syntaxNode)
				return;

			int count = syntaxNode.ChildCount;

			for (int i = 0; i < count; ++i)
			{
				SyntaxNode childNode = syntaxNode.GetChild(i);
				TerminalSymbol terminal = childNode.Symbol as TerminalSymbol;

				if (null != terminal && terminal.IsEndOfStream)
				{
					treeNode.Nodes.Add( "$" );
					return;
				}

				UltraTreeNode tn = new UltraTreeNode( ) 
				{ 
					Text = ( childNode.IsTokenNode ? childNode.GetText( ) : childNode.Symbol.Name ) 
				};

				treeNode.Nodes.Add( tn );

				if ( !childNode.IsTokenNode)
				{	
					tn.Override.NodeAppearance.ForeColor = Color.Blue;
					PopulateTree( childNode, tn );
				}
				else if (childNode.ContainsDiagnostics)
				{						
					tn.Override.NodeAppearance.ForeColor = Color.Red;
					NodeDiagnostic diagnostic = childNode.GetDiagnostics().FirstOrDefault();

					// This branch is reached only for token nodes, so the condition holds whenever
					// a diagnostic is found, and the label becomes the first diagnostic's message.
					if (diagnostic.Node.Equals(childNode) || childNode.IsTokenNode)
						tn.Text = diagnostic.Message;
				}
			}
		}

		/// <summary>
		/// The whole snapshot text is assigned first, then each token's span is selected and given
		/// the color that XMLLanguage returns for its terminal symbol.
		/// </summary>
		private void SetRichTextBoxText( Infragistics.Documents.Parsing.SyntaxTree tree )
		{
			TextDocumentSnapshot snapshot = tree.Snapshot;
			IEnumerable<Token> tokens = snapshot.GetTokens(0);

			RichTextBox rtb = this.richTextBox1;
			rtb.Text = snapshot.GetText( );

			int newline = 0;
			
			foreach ( Token token in tokens )
			{
				string text = token.Text;

				// Empty tokens have no span to color.
				if (0 == text.Length)
					continue;

				// RichTextBox stores a line break as one character, while the token offsets count
				// "\r\n" as two. Each line-break token seen so far therefore shifts later offsets
				// back by one. For example, a token at overall offset 10 that follows one line
				// break is selected at 9.
				if (text.Equals("\r\n"))
				{
					newline++;
					continue;
				}
				                                 
				rtb.Select(token.OverallOffset - newline, text.Length);
				Color color = XMLLanguage.GetColor(token.TerminalSymbol);                 
				rtb.SelectionColor = color;
			}
		}

		#region Dispose override

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only managed components are released, and only when called from Dispose rather than
			// from a finalizer; the base class always runs afterwards.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#endregion //Dispose override
	}

}
