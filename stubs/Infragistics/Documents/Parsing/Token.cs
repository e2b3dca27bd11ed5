// Stand-in for the vendor control library (not its code): a token of a parsed document.
namespace Infragistics.Documents.Parsing
{
    public class Token
    {
        internal Token(TerminalSymbol terminalSymbol, string text, int overallOffset)
        {
            TerminalSymbol = terminalSymbol;
            Text = text;
            OverallOffset = overallOffset;
        }

        public TerminalSymbol TerminalSymbol { get; private set; }
        public string Text { get; private set; }
        public int OverallOffset { get; private set; }

        public override string ToString()
        {
            return TerminalSymbol.Name + " \"" + Text + "\"";
        }
    }
}
