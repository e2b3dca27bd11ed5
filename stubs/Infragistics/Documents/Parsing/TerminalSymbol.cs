// Stand-in for the vendor control library (not its code): a terminal symbol with its text pattern, matched with System.Text.RegularExpressions.
using System.Text.RegularExpressions;

namespace Infragistics.Documents.Parsing
{
    public class TerminalSymbol : GrammarSymbol
    {
        private string _pattern;
        private string _lookahead;
        private Regex _regex;

        internal TerminalSymbol(string name, string pattern, bool isRegex, int id)
            : base(name, id)
        {
            _pattern = pattern;
            IsRegex = isRegex;
        }

        internal string Pattern
        {
            get { return _pattern; }
            set { _pattern = value; _regex = null; }
        }

        /// <summary>True when Pattern is a regular expression, false when it is literal text.</summary>
        internal bool IsRegex { get; private set; }

        public bool IsEndOfStream { get; internal set; }

        public LexerState LexerStateToEnter { get; set; }

        /// <summary>Keeps the lookahead pattern, which must follow a match; the encoded data is not read.</summary>
        public void SetLookaheadPatternData(string pattern, long[][] data)
        {
            _lookahead = pattern;
            _regex = null;
        }

        /// <summary>Length of the match at <paramref name="offset"/>, 0 when none.</summary>
        internal int MatchLength(string text, int offset)
        {
            if (string.IsNullOrEmpty(_pattern))
                return 0;
            if (_regex == null)
            {
                string body = IsRegex ? _pattern : Regex.Escape(_pattern);
                _regex = new Regex(@"\G(?:" + body + ")" + (_lookahead == null ? "" : "(?=" + _lookahead + ")"));
            }
            Match match = _regex.Match(text, offset);
            return match.Success ? match.Length : 0;
        }
    }
}
