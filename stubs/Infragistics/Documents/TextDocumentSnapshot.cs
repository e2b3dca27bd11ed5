// Stand-in for the vendor control library (not its code): the text of a document at one moment and its tokens.
using System;
using System.Collections.Generic;
using System.Linq;
using Infragistics.Documents.Parsing;

namespace Infragistics.Documents
{
    public class TextDocumentSnapshot
    {
        private readonly string _text;
        private List<Token> _tokens;

        internal TextDocumentSnapshot(TextDocument document, string text)
        {
            Document = document;
            _text = text;
        }

        internal TextDocument Document { get; private set; }

        public string GetText()
        {
            return _text;
        }

        /// <summary>The tokens from the given offset on, trivia (white space, line breaks) included.</summary>
        public IEnumerable<Token> GetTokens(int offset, Predicate<Token> filter = null, bool blockLevelOnly = false, bool termLevelOnly = false)
        {
            return AllTokens.Where(t => t.OverallOffset + t.Text.Length > offset && (filter == null || filter(t)));
        }

        internal List<Token> AllTokens
        {
            get
            {
                if (_tokens == null)
                    _tokens = Lexer.Tokenize(Document != null ? Document.Language : null, _text);
                return _tokens;
            }
        }
    }
}
