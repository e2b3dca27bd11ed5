// Stand-in for the vendor control library (not its code): a text document that holds its text and language and parses it into a plain syntax tree.
using System;
using System.ComponentModel;
using System.IO;
using Infragistics.Documents.Parsing;

namespace Infragistics.Documents
{
    public class TextDocument : INotifyPropertyChanged
    {
        private string _text = string.Empty;
        private LanguageBase _language;

        public event EventHandler<TextChangedEventArgs> TextChanged;
        public event PropertyChangedEventHandler PropertyChanged;

        public LanguageBase Language
        {
            get { return _language; }
            set
            {
                _language = value;
                var eh = PropertyChanged;
                if (eh != null) eh(this, new PropertyChangedEventArgs("Language"));
            }
        }

        public TextDocumentSnapshot CurrentSnapshot
        {
            get { return new TextDocumentSnapshot(this, _text); }
        }

        public SyntaxTree SyntaxTree { get; private set; }

        public void Append(string text)
        {
            SetText(_text + text);
        }

        /// <summary>Removes all text.</summary>
        public void Delete()
        {
            SetText(string.Empty);
        }

        public void Load(Stream stream)
        {
            using (var reader = new StreamReader(stream))
                SetText(reader.ReadToEnd());
        }

        public void Parse()
        {
            SyntaxTree = new SyntaxTree(CurrentSnapshot);
        }

        private void SetText(string text)
        {
            _text = text ?? string.Empty;
            var eh = TextChanged;
            if (eh != null) eh(this, new TextChangedEventArgs());
        }
    }
}
