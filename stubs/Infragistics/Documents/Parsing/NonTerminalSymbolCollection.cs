// Stand-in for the vendor control library (not its code): a grammar's non-terminal symbols, by position and by name.
using System.Collections.Generic;
using System.Linq;

namespace Infragistics.Documents.Parsing
{
    public class NonTerminalSymbolCollection
    {
        private readonly List<NonTerminalSymbol> _symbols = new List<NonTerminalSymbol>();

        public NonTerminalSymbol Add(string name, int id)
        {
            var symbol = new NonTerminalSymbol(name, id);
            _symbols.Add(symbol);
            return symbol;
        }

        public NonTerminalSymbol this[int index] { get { return _symbols[index]; } }

        public NonTerminalSymbol this[string name] { get { return _symbols.FirstOrDefault(s => s.Name == name); } }
    }
}
