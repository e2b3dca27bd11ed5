// Stand-in for the vendor control library (not its code): a lexer state and the terminal symbols recognised in it.
namespace Infragistics.Documents.Parsing
{
    public class LexerState
    {
        internal LexerState(Grammar grammar, string name)
        {
            Name = name;
            Symbols = new LexerStateSymbolCollection(grammar);
        }

        public string Name { get; private set; }

        public LexerStateSymbolCollection Symbols { get; private set; }

        /// <summary>Keeps the encoded state data; the stand-in matches the symbols' patterns instead.</summary>
        public void SetLexerStateData(long[][] data)
        {
            StateData = data;
        }

        internal long[][] StateData { get; private set; }
    }
}
