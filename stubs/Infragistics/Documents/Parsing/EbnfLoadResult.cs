// Stand-in for the vendor control library (not its code): the outcome of loading a grammar's EBNF text.
using System.Collections.Generic;

namespace Infragistics.Documents.Parsing
{
    public class EbnfLoadResult
    {
        internal EbnfLoadResult(IList<string> errors)
        {
            Errors = errors;
        }

        public IList<string> Errors { get; private set; }
        public bool Success { get { return Errors.Count == 0; } }
    }
}
