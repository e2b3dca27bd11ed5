// Stand-in for the vendor control library (not its code): a grammar's lexer states, the default one first.
using System.Collections.Generic;

namespace Infragistics.Documents.Parsing
{
    public class LexerStateCollection
    {
        private readonly Grammar _grammar;
        private readonly List<LexerState> _states = new List<LexerState>();

        internal LexerStateCollection(Grammar grammar)
        {
            _grammar = grammar;
            DefaultLexerState = Add("Default");
        }

        public LexerState DefaultLexerState { get; private set; }

        public LexerState Add(string name)
        {
            var state = new LexerState(_grammar, name);
            _states.Add(state);
            return state;
        }
    }
}
