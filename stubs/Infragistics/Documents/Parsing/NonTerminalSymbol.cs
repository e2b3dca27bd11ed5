// Stand-in for the vendor control library (not its code): a non-terminal symbol of a grammar.
namespace Infragistics.Documents.Parsing
{
    public class NonTerminalSymbol : GrammarSymbol
    {
        internal NonTerminalSymbol(string name, int id)
            : base(name, id)
        {
        }

        /// <summary>Keeps the encoded rule data; the stand-in does not read it.</summary>
        public void SetRuleData(long[] data)
        {
            RuleData = data;
        }

        internal long[] RuleData { get; private set; }
    }
}
