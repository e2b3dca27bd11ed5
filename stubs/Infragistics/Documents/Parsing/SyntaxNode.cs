// Stand-in for the vendor control library (not its code): a node of a plain syntax tree: a rule node with children, or a token node.
using System;
using System.Collections.Generic;
using System.Linq;

namespace Infragistics.Documents.Parsing
{
    public class SyntaxNode
    {
        private readonly List<SyntaxNode> _children = new List<SyntaxNode>();
        private readonly List<NodeDiagnostic> _diagnostics = new List<NodeDiagnostic>();

        internal SyntaxNode(GrammarSymbol symbol)
        {
            Symbol = symbol;
        }

        internal SyntaxNode(Token token)
        {
            Token = token;
            Symbol = token.TerminalSymbol;
        }

        public GrammarSymbol Symbol { get; private set; }
        internal Token Token { get; private set; }
        public bool IsTokenNode { get { return Token != null; } }
        public int ChildCount { get { return _children.Count; } }

        public SyntaxNode GetChild(int index)
        {
            return _children[index];
        }

        /// <summary>
        /// includeTrivia is only passed down and changes nothing here: this stub's tree leaves out
        /// white space and line breaks, whereas the library adds a node's trivia text when it is
        /// true.
        /// </summary>
        public string GetText(bool includeTrivia = false)
        {
            return IsTokenNode ? Token.Text : string.Concat(_children.Select(c => c.GetText(includeTrivia)));
        }

        public bool ContainsDiagnostics
        {
            get { return _diagnostics.Count > 0 || _children.Any(c => c.ContainsDiagnostics); }
        }

        /// <summary>This node's diagnostics and those of all nodes below it.</summary>
        public IEnumerable<NodeDiagnostic> GetDiagnostics(Predicate<NodeDiagnostic> filter = null)
        {
            return _diagnostics.Concat(_children.SelectMany(c => c.GetDiagnostics(null)))
                .Where(d => filter == null || filter(d));
        }

        internal void AddChild(SyntaxNode child)
        {
            _children.Add(child);
        }

        internal void AddDiagnostic(string message)
        {
            _diagnostics.Add(new NodeDiagnostic(this, message));
        }
    }
}
