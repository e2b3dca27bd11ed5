// Stand-in for the vendor control library (not its code): a grammar symbol (terminal or non-terminal).
namespace Infragistics.Documents.Parsing
{
    public abstract class GrammarSymbol
    {
        internal GrammarSymbol(string name, int id)
        {
            Name = name;
            Id = id;
        }

        public string Name { get; private set; }
        internal int Id { get; private set; }

        public override string ToString()
        {
            return Name;
        }
    }
}
