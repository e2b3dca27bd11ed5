// Stand-in for the vendor control library (not its code): a grammar holding its lexer states, symbols and productions. No EBNF parser and no parse-table engine.
using System;
using System.Collections.Generic;

namespace Infragistics.Documents.Parsing
{
    public class Grammar
    {
        private readonly Dictionary<string, TerminalSymbol> _terminals = new Dictionary<string, TerminalSymbol>();
        private readonly List<KeyValuePair<int, int[]>> _productions = new List<KeyValuePair<int, int[]>>();

        public Grammar()
        {
            CaseSensitivity = GrammarCaseSensitivity.CaseSensitive;
            NewLineSymbol = new TerminalSymbol("NewLineToken", @"\r\n|\n|\r", true, -1);
            WhitespaceSymbol = new TerminalSymbol("WhitespaceToken", @"[ \t]+", true, -1);
            EndOfStreamSymbol = new TerminalSymbol("EndOfStreamToken", string.Empty, false, 3) { IsEndOfStream = true };
            UnrecognizedSymbol = new TerminalSymbol("UnrecognizedToken", string.Empty, false, -1);
            LexerStates = new LexerStateCollection(this);
            NonTerminalSymbols = new NonTerminalSymbolCollection();
        }

        /// <summary>
        /// Loads a grammar from EBNF text. The stand-in does not read the rules: text that is
        /// missing or blank fails with one error, any other text loads.
        /// </summary>
        public static EbnfLoadResult LoadEbnf(string ebnf)
        {
            var errors = new List<string>();
            if (string.IsNullOrWhiteSpace(ebnf))
                errors.Add("No EBNF text.");
            return new EbnfLoadResult(errors);
        }

        public string Name { get; set; }
        public GrammarCaseSensitivity CaseSensitivity { get; set; }

        public string WhitespacePattern
        {
            get { return WhitespaceSymbol.Pattern; }
            set { WhitespaceSymbol.Pattern = value; }
        }

        public LexerStateCollection LexerStates { get; private set; }
        public NonTerminalSymbolCollection NonTerminalSymbols { get; private set; }
        public TerminalSymbol NewLineSymbol { get; private set; }
        public TerminalSymbol WhitespaceSymbol { get; private set; }
        internal TerminalSymbol EndOfStreamSymbol { get; private set; }
        internal TerminalSymbol UnrecognizedSymbol { get; private set; }
        public NonTerminalSymbol StartSymbol { get; set; }
        public ParseTable CachedParseTable { get; set; }

        public TerminalSymbol TerminalSymbolFromName(string name)
        {
            TerminalSymbol symbol;
            return _terminals.TryGetValue(name, out symbol) ? symbol : null;
        }

        public void AddProduction(int index, int symbolId, int[] symbolIds)
        {
            _productions.Add(new KeyValuePair<int, int[]>(symbolId, symbolIds));
        }

        internal void Register(TerminalSymbol symbol)
        {
            _terminals[symbol.Name] = symbol;
        }
    }
}
