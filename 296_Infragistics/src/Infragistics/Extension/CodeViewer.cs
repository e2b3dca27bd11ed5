/*
 * A Windows Forms dialog that shows sample source code and copies it to the clipboard. The static
 * GetSampleCodeAsHTML finds a samples directory, reads one file from it and returns that file
 * colorized as HTML by ColorCode. It also hands back the raw text and the line count through out
 * parameters, which can be kept in Code and shown with SetLineCount. The copy button reads the
 * rich text box while that box is visible and falls back to Code otherwise.
 */
using System;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using System.Globalization;
using ColorCode;
using Microsoft.Win32;
using System.IO;

namespace Infragistics.Extension
{        
    public partial class CodeViewer
        : Form
    {
        #region Private Members

        /// <summary>
        /// GetSampleCodeAsHTML reads this subkey under HKEY_CLASSES_ROOT.
        /// </summary>
        private const string SamplesLocationRegistryKey = @"Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory";

        internal System.Windows.Forms.WebBrowser webBrowser;

        #endregion

        #region Constructor

        public CodeViewer()
        {
            InitializeComponent();

            this.Load += new EventHandler(CodeViewer_Load);
            this.btnCopyClipboard.Click += new EventHandler(btnCopyClipboard_Click);
        }
        private void CodeViewer_Load(object sender, EventArgs e)
        {
            this.lblCodeCount.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.lblLinesOfCode.Font = new Font(FontFamily.GenericSansSerif, 10);
            this.btnCopyClipboard.Font = new Font(FontFamily.GenericSansSerif, 10);

            // Application styling is turned off on each of these controls so the grey back color
            // set right after it takes effect.
            this.BottomPanel.UseAppStyling = false;
            this.BottomPanel.Appearance.BackColor = Color.FromArgb(212, 212, 212);
            this.lblCodeCount.UseAppStyling = false;
            this.lblCodeCount.Appearance.BackColor = Color.FromArgb(212, 212, 212);
            this.lblLinesOfCode.UseAppStyling = false;
            this.lblLinesOfCode.Appearance.BackColor = Color.FromArgb(212, 212, 212);
        }

        #endregion

        #region Event Handlers

        void btnCopyClipboard_Click(object sender, EventArgs e)
        {
            string code = null;
            // While the box is visible, it is the only source: an empty box copies nothing even
            // when Code holds text.
            if (this.richTextBox1.Visible)
            {
                if (string.IsNullOrEmpty(this.richTextBox1.Text))
                    return;

                code = this.richTextBox1.Text;
            }
            else if (!string.IsNullOrEmpty(this.Code))
                code = this.Code;

            // Clipboard.SetText throws on a null or empty string, so the call is skipped in that
            // case.
            if (!string.IsNullOrEmpty(code))
            {
                System.Windows.Forms.Clipboard.SetText(code);
            }
        }

        #endregion

        #region Public/Internal Methods

        internal string Code { get; set; }
        internal void SetLineCount(int value)
        {
            this.lblCodeCount.Text = value.ToString(CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Returns null on an empty path, when no samples directory is found, when the file is
        /// missing, or when the file has no lines.
        /// </summary>
        internal static string GetSampleCodeAsHTML(CodeType codeType, string relativePath, out int lineCount, out string code)
        {
            lineCount = 0;
            code = string.Empty;

            if (string.IsNullOrEmpty(relativePath))
                return null;

            Microsoft.Win32.RegistryKey crDataKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(CodeViewer.SamplesLocationRegistryKey);
            // GetValue(null) reads the key's default value.
            string available_samples_dir = crDataKey != null ? crDataKey.GetValue(null) as string : null;
            if (crDataKey != null)
                crDataKey.Close();
            if (string.IsNullOrEmpty(available_samples_dir) || !Directory.Exists(available_samples_dir))
            {
                // Fallback: walk up from the executable's path to the nearest ancestor folder
                // named exactly "Samples" (case-sensitive).
                DirectoryInfo info = new DirectoryInfo(Application.ExecutablePath);
                while (info != null && info.Name != "Samples")
                {
                    info = info.Parent;
                }

                if (info != null && info.Name == "Samples")
                {
                    available_samples_dir = info.FullName;
                }

                if (string.IsNullOrEmpty(available_samples_dir) || !Directory.Exists(available_samples_dir))
                    return null;
            }

            // Adds a backslash only when one is missing. For example, directory C:\S with "a\b.cs"
            // gives C:\S\a\b.cs, and "\a\b.cs" does not double the separator.
            string relativePathDelim = relativePath.StartsWith(@"\") ? string.Empty : @"\";
            string fullpath = string.Format("{0}{1}{2}", available_samples_dir, relativePathDelim, relativePath);
            if (!System.IO.File.Exists(fullpath))
                return null;

            var rawCode = System.IO.File.ReadAllLines(fullpath);
            lineCount = rawCode != null ? rawCode.Length : 0;
            if (lineCount == 0)
                return null;

            StringBuilder sb = new StringBuilder();
            // AppendLine rejoins the lines with Environment.NewLine and adds one after the last
            // line.
            foreach (var rawPiece in rawCode)
            {
                sb.AppendLine(rawPiece);
            }

            code = sb.ToString();

            // Any type other than CSharp is colorized as VB.NET.
            var lang = CodeType.CSharp == codeType ? ColorCode.Languages.CSharp : ColorCode.Languages.VbDotNet;
            var colorized = new CodeColorizer().Colorize(code, lang);
            return colorized;
        }

        #endregion

    }
}
