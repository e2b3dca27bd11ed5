// Stand-in for the vendor control library (not its code): the plain syntax tree of a snapshot: a root node over the snapshot's tokens (trivia left out), ending with the end-of-stream token. No grammar rules are applied.
using System.Linq;

namespace Infragistics.Documents.Parsing
{
    public class SyntaxTree
    {
        internal SyntaxTree(TextDocumentSnapshot snapshot)
        {
            Snapshot = snapshot;
            LanguageBase language = Lexer.LanguageOf(snapshot.Document);
            ParseTable table = language.ParseTable;
            Grammar grammar = language.Grammar;
            RootNode = new SyntaxNode(grammar.StartSymbol ?? (GrammarSymbol)grammar.EndOfStreamSymbol);
            foreach (Token token in snapshot.AllTokens)
            {
                if (token.TerminalSymbol == grammar.WhitespaceSymbol || token.TerminalSymbol == grammar.NewLineSymbol)
                    continue;
                var node = new SyntaxNode(token);
                if (token.TerminalSymbol == grammar.UnrecognizedSymbol)
                    node.AddDiagnostic(string.Format("Unexpected character '{0}' at offset {1}.", token.Text, token.OverallOffset));
                RootNode.AddChild(node);
            }
        }

        public SyntaxNode RootNode { get; private set; }
        public TextDocumentSnapshot Snapshot { get; private set; }
    }
}
