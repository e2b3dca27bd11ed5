// Stand-in for the vendor control library (not its code): the built-in Plain Text language (line breaks, white space and runs of text; no keyword colouring).
using Infragistics.Documents.Parsing;

namespace Infragistics.Documents
{
    public class PlainTextLanguage : LanguageBase
    {
        private static PlainTextLanguage _instance;

        public PlainTextLanguage()
            : base(CreateTextGrammar("Plain Text"))
        {
        }

        public static PlainTextLanguage Instance
        {
            get { return _instance ?? (_instance = new PlainTextLanguage()); }
        }
    }
}
