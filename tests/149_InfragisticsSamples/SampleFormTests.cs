/*
 * Drives the Code 128 barcode sample through its own controls and checks the barcode it shows.
 * Each test opens a real form, sets the code-type or sample combo by name, and reads back the
 * barcode inside the centre panel. Asserts follow each assignment directly, with no message
 * pumping, so the form must apply every combo change at once. Choosing a new code type reloads the
 * sample list and encodes that type's first sample.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Infragistics.Samples.Tests
{
    public class SampleFormTests
    {
        /// <summary>
        /// The search covers the whole control tree. Single throws when the name matches no control
        /// or several, so a renamed or duplicated control fails at lookup rather than at a later
        /// assert.
        /// </summary>
        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        private static UltraCode128Barcode Barcode(Form form)
        {
            // The barcode is not found by name: it must be the only Code 128 barcode directly in
            // the centre panel's client area, so none or a second one there makes Single throw.
            return Find<Infragistics.Win.Misc.UltraPanel>(form, "PanelCenter").ClientArea.Controls.OfType<UltraCode128Barcode>().Single();
        }

        [Fact]
        public void Load_AddsTheBarcode_AsStandardCode128_WithTheFirstStandardSample()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                UltraCode128Barcode barcode = Barcode(form);
                Assert.Equal(Code128CodeType.Standard, barcode.CodeType);
                Assert.Equal("Code 128", barcode.Data);
                Assert.Equal(AnchorStyles.None, barcode.Anchor);
                // The sample list is counted through the non-generic IList view of its DataSource:
                // six entries for the standard type here, against eight after switching to UCC
                // below.
                Assert.Equal(6, ((System.Collections.IList)Find<UltraComboEditor>(form, "cboData").DataSource).Count);
            }
        }

        [Fact]
        public void ChoosingUcc_EncodesTheFirstUccSample_UnderTheUccType()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                // Assigning the enum value changes the type, and within that one assignment the
                // barcode type, the encoded data and the list length all follow.
                Find<UltraComboEditor>(form, "cboCodeType").Value = Code128CodeType.UCC;
                UltraCode128Barcode barcode = Barcode(form);
                Assert.Equal(Code128CodeType.UCC, barcode.CodeType);
                Assert.Equal("(11)100518(15)111018(10)17", barcode.Data);
                Assert.Equal(8, ((System.Collections.IList)Find<UltraComboEditor>(form, "cboData").DataSource).Count);
            }
        }

        [Fact]
        public void ChoosingASample_EncodesIt()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                Find<UltraComboEditor>(form, "cboData").Value = "!@#$%^&*()";
                Assert.Equal("!@#$%^&*()", Barcode(form).Data);
            }
        }

        [Fact]
        public void ChoosingTheSameTypeAgain_KeepsTheChosenSample()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                // A sample is chosen first, so the next steps can show whether it survives a type
                // change.
                Find<UltraComboEditor>(form, "cboData").Value = "ABCDEFGHIJKLM";
                UltraComboEditor codeType = Find<UltraComboEditor>(form, "cboCodeType");
                codeType.Value = Code128CodeType.UCC;
                codeType.Value = Code128CodeType.Standard;
                // A real change, UCC and back to Standard, reloads the standard list and drops the
                // chosen sample in favour of the first one.
                Assert.Equal("Code 128", Barcode(form).Data);
                // Setting Standard again while Standard is already chosen is not a change, so the
                // sample picked just before stays encoded.
                Find<UltraComboEditor>(form, "cboData").Value = "ABCDEFGHIJKLM";
                codeType.Value = Code128CodeType.Standard;
                Assert.Equal("ABCDEFGHIJKLM", Barcode(form).Data);
            }
        }

        [Fact]
        public void ShowTextCheckBox_TurnsTheBarcodeTextOffAndOn()
        {
            using (SampleForm form = new SampleForm())
            {
                form.Show();
                // The box is cleared and then set, so each assignment is a real change, and
                // ShowText must follow it in both directions.
                UltraCheckEditor check = Find<UltraCheckEditor>(form, "cbShowText");
                check.Checked = false;
                Assert.False(Barcode(form).ShowText);
                check.Checked = true;
                Assert.True(Barcode(form).ShowText);
            }
        }
    }
}
