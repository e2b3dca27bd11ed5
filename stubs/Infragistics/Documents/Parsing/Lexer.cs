// Stand-in for the vendor control library (not its code): splits text into tokens with the terminal patterns of a grammar's lexer states (longest match wins, the earlier symbol on a tie; a symbol may enter or end a state).
using System.Collections.Generic;

namespace Infragistics.Documents.Parsing
{
    internal static class Lexer
    {
        internal static LanguageBase LanguageOf(TextDocument document)
        {
            return document != null && document.Language != null ? document.Language : PlainTextLanguage.Instance;
        }

        internal static List<Token> Tokenize(LanguageBase language, string text)
        {
            Grammar grammar = (language ?? PlainTextLanguage.Instance).Grammar;
            var tokens = new List<Token>();
            var states = new Stack<LexerState>();
            states.Push(grammar.LexerStates.DefaultLexerState);
            int offset = 0;
            while (offset < text.Length)
            {
                TerminalSymbol best = null;
                bool bestExits = false;
                int bestLength = 0;
                foreach (KeyValuePair<TerminalSymbol, bool> entry in states.Peek().Symbols.Entries)
                {
                    int length = entry.Key.MatchLength(text, offset);
                    if (length > bestLength)
                    {
                        best = entry.Key;
                        bestExits = entry.Value;
                        bestLength = length;
                    }
                }
                if (best == null)
                {
                    tokens.Add(new Token(grammar.UnrecognizedSymbol, text.Substring(offset, 1), offset));
                    offset++;
                    continue;
                }
                tokens.Add(new Token(best, text.Substring(offset, bestLength), offset));
                offset += bestLength;
                if (bestExits && states.Count > 1)
                    states.Pop();
                if (best.LexerStateToEnter != null)
                    states.Push(best.LexerStateToEnter);
            }
            tokens.Add(new Token(grammar.EndOfStreamSymbol, string.Empty, text.Length));
            return tokens;
        }
    }
}
