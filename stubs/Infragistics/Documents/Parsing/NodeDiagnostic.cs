// Stand-in for the vendor control library (not its code): an error found at a node of a syntax tree.
namespace Infragistics.Documents.Parsing
{
    public class NodeDiagnostic
    {
        internal NodeDiagnostic(SyntaxNode node, string message)
        {
            Node = node;
            Message = message;
        }

        public SyntaxNode Node { get; private set; }
        public string Message { get; private set; }
    }
}
