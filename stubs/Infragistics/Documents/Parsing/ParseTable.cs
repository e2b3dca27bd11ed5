// Stand-in for the vendor control library (not its code): a language's parse table, kept as the encoded data it was given (no parse-table engine).
namespace Infragistics.Documents.Parsing
{
    public class ParseTable
    {
        private ParseTable(long[][] data, long[][] indexByState)
        {
            Data = data;
            IndexByState = indexByState;
        }

        public static ParseTable Decode(long[][] data, long[][] indexByState)
        {
            return new ParseTable(data, indexByState);
        }

        internal long[][] Data { get; private set; }
        internal long[][] IndexByState { get; private set; }
    }
}
