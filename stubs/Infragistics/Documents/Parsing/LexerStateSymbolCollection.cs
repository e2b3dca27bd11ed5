// Stand-in for the vendor control library (not its code): the terminal symbols of one lexer state, each with whether it ends that state.
using System.Collections.Generic;

namespace Infragistics.Documents.Parsing
{
    public class LexerStateSymbolCollection
    {
        // Pattern option bit that marks a regular expression (the other options are kept unread).
        private const int RegexOption = 2;

        private readonly Grammar _grammar;
        private readonly List<KeyValuePair<TerminalSymbol, bool>> _symbols = new List<KeyValuePair<TerminalSymbol, bool>>();

        internal LexerStateSymbolCollection(Grammar grammar)
        {
            _grammar = grammar;
        }

        public void Add(TerminalSymbol symbol, bool exitsLexerState)
        {
            _symbols.Add(new KeyValuePair<TerminalSymbol, bool>(symbol, exitsLexerState));
        }

        public TerminalSymbol Add(string name, string pattern, int options, bool exitsLexerState, int id)
        {
            var symbol = new TerminalSymbol(name, pattern, (options & RegexOption) != 0, id);
            _grammar.Register(symbol);
            Add(symbol, exitsLexerState);
            return symbol;
        }

        internal IList<KeyValuePair<TerminalSymbol, bool>> Entries { get { return _symbols; } }
    }
}
