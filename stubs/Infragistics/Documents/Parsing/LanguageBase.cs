// Stand-in for the vendor control library (not its code): a language of a text document, built on its grammar.
namespace Infragistics.Documents.Parsing
{
    public abstract class LanguageBase
    {
        protected LanguageBase(Grammar grammar)
        {
            Grammar = grammar;
        }

        public Grammar Grammar { get; private set; }

        protected virtual ParseTable GetParseTable()
        {
            return null;
        }

        internal ParseTable ParseTable
        {
            get { return GetParseTable(); }
        }

        /// <summary>A grammar whose default lexer state knows line breaks, white space and runs of other text.</summary>
        internal static Grammar CreateTextGrammar(string name)
        {
            var grammar = new Grammar { Name = name };
            LexerState state = grammar.LexerStates.DefaultLexerState;
            state.Symbols.Add(grammar.NewLineSymbol, false);
            state.Symbols.Add(grammar.WhitespaceSymbol, false);
            state.Symbols.Add("TEXT", @"\S+", 2, false, 4);
            grammar.StartSymbol = grammar.NonTerminalSymbols.Add("Document", 5);
            return grammar;
        }
    }
}
