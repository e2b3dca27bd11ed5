/*
 * Hosts a syntax editor inside a Windows Forms window and wires toolbar commands to new, open and
 * save actions on it. The Load handler creates the editor, puts it in the element host, wires its
 * events and shows an empty C# document. Each change of the editor's document moves the
 * TextChanged and PropertyChanged subscriptions to the new document and clears the unsaved-changes
 * flag; each text edit sets that flag again. The flag's setter redraws the window title, so the
 * current-file fields must be set before the flag or document changes for the title to name the
 * right file. Closing or replacing a modified document first asks whether to save it, and Cancel
 * aborts the action.
 */
namespace XamSyntaxEditorStudio_WinForms
{
    using Infragistics.Controls.Editors;
    using Infragistics.Documents;
    using Infragistics.Documents.Parsing;
    using Infragistics.Win.UltraWinToolbars;
    using Microsoft.Win32;
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.IO;
    using System.Windows.Forms;

    public partial class frmMain : Form
    {
        #region Private Members

        private string _findResultsWindowCaption = XamSyntaxEditorStudio_WinForms.Properties.Resources.FIND_RESULTS_LITERAL;
        private string _syntaxErrorsWindowCaption = XamSyntaxEditorStudio_WinForms.Properties.Resources.SYNTAX_ERRORS_LITERAL;

        /// <summary>
        /// Pairs a language object with the file extension it saves under and a display description
        /// from resources.
        /// </summary>
        private class LanguageInfo
        {
            internal LanguageInfo(LanguageBase language, string fileExtension, string description)
            {
                this.Language = language;
                this.FileExtension = fileExtension;
                this.Description = description;
            }

            internal LanguageBase Language { get; set; }
            internal String FileExtension { get; set; }
            internal String Description { get; set; }
        }

        // Private members:
        private LanguageInfo _currentLanguageInfo;
        private String _currentFilenameShort;
        private String _currentFilenameLong;
        private FileInfo _currentFileInfo;
        private Boolean _currentFileIsNew;
        private Boolean _hasUnsavedChanges;
        private Dictionary<String, LanguageInfo> _supportedLanguages;
        private string lastSelectedDoc = XamSyntaxEditorStudio_WinForms.Properties.Resources.vListGeneralText;
        private string _caretPositionText;
        private System.Windows.Forms.Integration.ElementHost xamHost;
        private XamSyntaxEditor SyntaxEditor;
        #endregion //Private Members

        #region Constructor
        public frmMain()
        {
            //Required for Windows Form Designer support
            InitializeComponent();
            //Will be used for loading the custom packaged theme
            Infragistics.StyleLibrary.GetStyleLibrary styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();

            // If the style library fails to load, the error is shown and construction still
            // completes, so the form opens with default styling.
            try
            {
                //Load the packaged styles from custom packaged theme
                Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl());
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
        }
        #endregion //Constructor

        #region Public Properties

        /// <summary>
        /// Builds the extension-to-language table on first access and reuses it afterwards. Keys
        /// include the leading dot, matching what Path.GetExtension returns, and the lookup is
        /// case-sensitive, so "A.CS" is not found under ".cs". The single-space key is the fallback
        /// entry for any other extension: plain text with the default description. The
        /// constructor's capacity of 2 is only a starting size; the dictionary grows to hold the
        /// four entries.
        /// </summary>
        private Dictionary<string, LanguageInfo> SupportedLanguages
        {
            get
            {
                if (this._supportedLanguages == null)
                {
                    this._supportedLanguages = new Dictionary<string, LanguageInfo>(2);

                    this._supportedLanguages.Add(".cs", new LanguageInfo(new CSharpLanguage(), ".cs", XamSyntaxEditorStudio_WinForms.Properties.Resources.C_Sharp_Language));
                    this._supportedLanguages.Add(".vb", new LanguageInfo(new VisualBasicLanguage(), ".vb", XamSyntaxEditorStudio_WinForms.Properties.Resources.VB_Language));
                    this._supportedLanguages.Add(".txt", new LanguageInfo(new PlainTextLanguage(), ".txt", XamSyntaxEditorStudio_WinForms.Properties.Resources.Plain_Text));
                    this._supportedLanguages.Add(" ", new LanguageInfo(new PlainTextLanguage(), ".txt", XamSyntaxEditorStudio_WinForms.Properties.Resources.Default_Language));
                }

                return this._supportedLanguages;
            }
        }

        public Boolean HasUnsavedChanges
        {
            get { return _hasUnsavedChanges; }
            // Every assignment, even one to the same value, redraws the title and raises
            // PropertyChanged.
            private set {
                _hasUnsavedChanges = value;
                this.UpdateWindowTitle();
                this.RaisePropertyChanged("HasUnsavedChanges");
            }
        }

        public String CaretPositionText
        {
            get { return _caretPositionText; }
            private set 
            {
                _caretPositionText = value;
                this.RaisePropertyChanged("CaretPositionText");
            }
        }

        #endregion //Public Properties
       
        #region Private Methods

        #region Initialization

        /// <summary>
        /// Handlers are wired before the empty document is loaded so that the document switch
        /// subscribes to the new document's text changes. HasUnsavedChanges is still false here, so
        /// no save prompt appears.
        /// </summary>
        private void InitializeApplication()
        {
            this.WireSyntaxEditorEventHandlers();
            this.LoadEmptyDocument(this.SupportedLanguages[".cs"]);
        }

        /// <summary>
        /// Sets an initial C# document before any handlers are attached, so this first switch
        /// raises nothing in this form.
        /// </summary>
        private void InitializeEditor()
        {
            TextDocument document = new TextDocument();
            document.Language = CSharpLanguage.Instance;
            this.SyntaxEditor.Document = document;
        }

        private void WireSyntaxEditorEventHandlers()
        {
            this.SyntaxEditor.DocumentChanged += new EventHandler<DocumentChangedEventArgs>(SyntaxEditor_DocumentChanged);
            this.SyntaxEditor.SelectionChanged += new EventHandler<SelectionChangedEventArgs>(SyntaxEditor_SelectionChanged);
        }
        #endregion //Initialization

        /// <summary>
        /// A new, never-saved document is named with the resource literal instead of a file name.
        /// </summary>
        private String GetCurrentFileName()
        {
            if (_currentFileIsNew)
            {
                return XamSyntaxEditorStudio_WinForms.Properties.Resources.NEW_DOCUMENT_LITERAL;
            }
            else
            {
                return this._currentFilenameShort;
            }
        }

        private void LoadEmptyDocument(LanguageInfo languageInfo)
        {
            // Yes saves first; No discards the edits; Cancel leaves the current document
            // untouched.
            if (this.HasUnsavedChanges)
            {
                var response = MessageBox.Show(string.Format(Properties.Resources.SaveChangesPrompt, GetCurrentFileName()), "XamSyntaxEditorStudio", MessageBoxButtons.YesNoCancel);
                if (response == System.Windows.Forms.DialogResult.Cancel)
                {
                    return;
                }
                if (response == System.Windows.Forms.DialogResult.Yes)
                {
                    if (this._currentFileIsNew)
                    {
                        // SaveNewDocument returns true when the save dialog is cancelled, which
                        // aborts creating the empty document.
                        if (SaveNewDocument())
                        {
                            return;
                        }
                    }
                    else
                    {
                        this.SaveCurrentDocument();
                    }
                }
            }

            // Cleared before the document is swapped, so the DocumentChanged handler's title
            // refresh shows the new-document literal instead of the old name.
            this._currentFilenameShort = null;
            TextDocument document = new TextDocument();
            document.Language = languageInfo.Language;
            this.SyntaxEditor.Document = document;
            this._currentLanguageInfo = languageInfo;
            this._currentFileIsNew = true;
        }

        /// <summary>
        /// Returns true only when the user cancels, telling the caller to stop. Yes saves and No
        /// discards, and both return false.
        /// </summary>
        private Boolean PromptForSave()
        {
            var response = MessageBox.Show(string.Format(Properties.Resources.SaveChangesPrompt, GetCurrentFileName()), "XamSyntaxEditorStudio", MessageBoxButtons.YesNoCancel);
            if (response == System.Windows.Forms.DialogResult.Cancel)
            {
                return true;
            }
            else if(response == System.Windows.Forms.DialogResult.Yes)
            {
                this.SaveCurrentDocument();
            }

            return false;
        }

        private void UpdateWindowTitle()
        {
            String windowTitle = string.Empty;
            // Example: with a short name of "Program.cs" and unsaved edits, the title is
            // WINDOW_TITLE formatted with "Program.cs", followed by "*".
            if (String.IsNullOrEmpty(this._currentFilenameShort))
            {
                windowTitle = String.Format(Properties.Resources.WINDOW_TITLE, Properties.Resources.NEW_DOCUMENT_LITERAL);
            }
            else
            {
                windowTitle = String.Format(Properties.Resources.WINDOW_TITLE, _currentFilenameShort);
            }

            if (HasUnsavedChanges)
            {
                windowTitle += "*";
            }

            this.Text = windowTitle;
        }

        private void SaveCurrentDocument()
        {
            if (this._currentFileIsNew)
            {
                SaveNewDocument();
            }
            else
            {
                try
                {
                    // FileMode.Create truncates the existing file, so the full snapshot text
                    // replaces the old contents instead of being merged with them.
                    WriteCurrentDocumentContentsToFileStream(_currentFileInfo.Open(FileMode.Create, FileAccess.Write));
                }
                catch (Exception ex)
                {
                    MessageBox.Show(ex.Message);
                }
            }
        }

        /// <summary>
        /// Uses the Microsoft.Win32 dialog, whose ShowDialog returns a nullable bool. Returns false
        /// once the file is written and true when the dialog is dismissed. FilterIndex is 1-based
        /// and preselects the filter entry for the document's language type: 1 for C#, 2 for Visual
        /// Basic, 3 for anything else.
        /// </summary>
        private Boolean SaveNewDocument()
        {
            Microsoft.Win32.SaveFileDialog dialog = new Microsoft.Win32.SaveFileDialog();

            dialog.Filter = Properties.Resources.File_Filter;
            if (this.SyntaxEditor.Document.Language is CSharpLanguage)
            {
                dialog.FilterIndex = 1;
            }
            else if (this.SyntaxEditor.Document.Language is VisualBasicLanguage)
            {
                dialog.FilterIndex = 2;
            }
            else
            {
                dialog.FilterIndex = 3;
            }

            if (dialog.ShowDialog().Value)
            {
                // The current file is recorded before writing, so a later Save overwrites this
                // path and a write error reports this file's name.
                this.SetCurrentFile(dialog.SafeFileName, dialog.FileName, new FileInfo(dialog.FileName));
                WriteCurrentDocumentContentsToFileStream(dialog.OpenFile());
                return false;
            }
            return true;
        }

        /// <summary>Records the file the editor now shows.</summary>
        private void SetCurrentFile(string safeName, string fullName, FileInfo fileInfo)
        {
            this._currentFilenameShort = safeName;
            this._currentFilenameLong = fullName;
            this._currentFileInfo = fileInfo;
            this._currentFileIsNew = false;
        }

        /// <summary>
        /// A cancelled save prompt aborts the open before any dialog is shown.
        /// </summary>
        private void OpenFile()
        {
            if (this.HasUnsavedChanges)
            {
                if (PromptForSave())
                {
                    return;
                }
            }

            string initialDirectory = "";
            Microsoft.Win32.OpenFileDialog dialog = new Microsoft.Win32.OpenFileDialog();
            dialog.FilterIndex = 1;
            dialog.Title = Properties.Resources.Open_File;
            dialog.DefaultExt = Properties.Resources.DefaultExtension;
            dialog.FileName = initialDirectory;
            dialog.Filter = Properties.Resources.File_Filter;
            bool? result = dialog.ShowDialog();

            // The nullable result is checked, so a dialog closed without a choice counts as
            // cancelled.
            if ((result.HasValue) && (result.Value))
            {
                // Example: "Main.vb" yields ".vb" and the Visual Basic entry. "notes.md" or a name
                // with no extension (empty string) is not a key, so the single-space plain-text
                // fallback is used.
                String extension = Path.GetExtension(dialog.SafeFileName);
                if (this.SupportedLanguages.ContainsKey(extension))
                {
                    this._currentLanguageInfo = this.SupportedLanguages[extension];
                }
                else
                {
                    this._currentLanguageInfo = this.SupportedLanguages[" "];
                }

                TextDocument document = new TextDocument();
                document.Language = this._currentLanguageInfo.Language;
                FileInfo fileInfo;
                try
                {
                    fileInfo = new FileInfo(dialog.FileName);
                    // The document is built and loaded before the editor sees it, so a read
                    // failure leaves the editor, the current-file fields and the title as they
                    // were.
                    document.Load(fileInfo.OpenRead());
                }
                catch (Exception ex)
                {
                    MessageBox.Show(string.Format(Properties.Resources.Error_Loading_File_Formatted, Properties.Resources.Error_Loading_File, ex.Message, dialog.FileName),
                        "Error Loading File", System.Windows.Forms.MessageBoxButtons.OK);
                    return;
                }
                // The language info is already updated above, even when loading fails and this
                // method returns early.
                this.SetCurrentFile(dialog.SafeFileName, dialog.FileName, fileInfo);

                // Replacing the document raises DocumentChanged, which clears the unsaved flag.
                // The explicit title update below also covers the case where the flag was already
                // false.
                this.SyntaxEditor.Document = document;
                this.UpdateWindowTitle();
            }
        }

        /// <summary>
        /// Disposing the StreamWriter also closes the stream it was given, so callers pass a
        /// freshly opened stream and keep no reference to it. The flag is cleared only after Write
        /// succeeds; a failure leaves the document marked as modified.
        /// </summary>
        private void WriteCurrentDocumentContentsToFileStream(Stream fileStream)
        {
            try
            {
                using (StreamWriter streamWriter = new StreamWriter(fileStream))
                {
                    streamWriter.Write(this.SyntaxEditor.Document.CurrentSnapshot.GetText());
                    this.HasUnsavedChanges = false;
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(string.Format(Properties.Resources.Error_Saving_File, Properties.Resources.Error_Loading_File, ex.Message, this._currentFileInfo.Name),
                    Properties.Resources.Error_Loading_File,
                    System.Windows.Forms.MessageBoxButtons.OK);
            }
        }

        private void RaisePropertyChanged(String propertyName)
        {
            // Copies the delegate to a local first, so a handler removed between the null check
            // and the call does not cause a null invocation.
            var eh = this.PropertyChanged;
            if (eh != null)
            {
                eh(this, new PropertyChangedEventArgs(propertyName));
            }
        }

        /// <summary>
        /// Line and column come from the caret's normalized location and are formatted into the
        /// status label. CaretPositionText also raises PropertyChanged for any listeners.
        /// </summary>
        private void UpdateCaretPositionText()
        {
            this.CaretPositionText = string.Format(Properties.Resources.Caret_Position_Format_String,
                this.SyntaxEditor.Caret.TextLocationNormalized.Line.ToString(),
                this.SyntaxEditor.Caret.CharacterColumnNormalized.ToString());

            this.lblCaretPosition.Text = CaretPositionText;
        }
        
        #endregion //Private Methods

        #region UI Events

        /// <summary>
        /// The editor is created here rather than in InitializeComponent, where the element host's
        /// child is left null. The order matters: host it, give it a starting document, then wire
        /// handlers and load the empty C# document.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            this.SyntaxEditor = new XamSyntaxEditor();
            this.elementHost1.Child = this.SyntaxEditor;
            InitializeEditor();
            this.InitializeApplication();
        }

        /// <summary>
        /// Keys match the tool keys built in InitializeComponent. Every other key, such as Undo,
        /// Cut or the split and color-scheme items, falls to the default branch and shows the
        /// not-implemented message.
        /// </summary>
        private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            switch (e.Tool.Key)
            {
                case "C# Document":
                    LoadEmptyDocument(this.SupportedLanguages[".cs"]);
                    break;
                case "Visual Basic Document":
                    LoadEmptyDocument(this.SupportedLanguages[".vb"]);
                    break;
                case "Plain Text Document":
                    LoadEmptyDocument(this.SupportedLanguages[".txt"]);
                    break;
                case "Open":
                    this.OpenFile();
                    break;
                case "Save":
                    this.SaveCurrentDocument();
                    break;
                default:
                    MessageBox.Show(Properties.Resources.Not_Implemented_Message);
                    break;
            }
        }
        #endregion //UI Events

        #region SyntaxEditor Events

        private void SyntaxEditor_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            this.UpdateCaretPositionText();
        }

        /// <summary>
        /// Moves the text and property subscriptions from the old document to the new one, so edits
        /// to a replaced document no longer mark the form as modified. A freshly loaded or created
        /// document always starts with no unsaved changes.
        /// </summary>
        private void SyntaxEditor_DocumentChanged(object sender, DocumentChangedEventArgs e)
        {
            if (e.OldDocument != null)
            {
                e.OldDocument.TextChanged -= CurrentDocument_TextChanged;
                e.OldDocument.PropertyChanged -= CurrentDocument_PropertyChanged;
            }
            if (e.NewDocument != null)
            {
                e.NewDocument.TextChanged += CurrentDocument_TextChanged;
                e.NewDocument.PropertyChanged += CurrentDocument_PropertyChanged;
                this.UpdateCaretPositionText();
            }
            this.HasUnsavedChanges = false;
        }

        private void CurrentDocument_PropertyChanged(object sender, PropertyChangedEventArgs e)
        { //Not Implemented
        }

        /// <summary>
        /// Any text edit marks the document modified, which appends "*" to the title, and it also
        /// refreshes the caret position, since typing moves the caret.
        /// </summary>
        private void CurrentDocument_TextChanged(object sender, Infragistics.Documents.TextChangedEventArgs e)
        {
            this.HasUnsavedChanges = true;
            this.UpdateCaretPositionText();
        }

        #endregion //SyntaxEditor Events

        #region Public Events
        /// <summary>
        /// Raised by RaisePropertyChanged for HasUnsavedChanges and CaretPositionText.
        /// </summary>
        public event PropertyChangedEventHandler PropertyChanged;
        #endregion //Public Events
    }
}
