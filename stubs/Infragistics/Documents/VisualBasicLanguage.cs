// Stand-in for the vendor control library (not its code): the built-in Visual Basic language (line breaks, white space and runs of text; no keyword colouring).
using Infragistics.Documents.Parsing;

namespace Infragistics.Documents
{
    public class VisualBasicLanguage : LanguageBase
    {
        private static VisualBasicLanguage _instance;

        public VisualBasicLanguage()
            : base(CreateTextGrammar("Visual Basic"))
        {
        }

        public static VisualBasicLanguage Instance
        {
            get { return _instance ?? (_instance = new VisualBasicLanguage()); }
        }
    }
}
