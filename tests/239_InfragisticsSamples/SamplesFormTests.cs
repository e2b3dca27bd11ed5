/*
 * Checks the QR barcode sample. Choosing an encoding mode reloads the data combo with that mode's
 * samples and encodes the first one, and choosing a data entry encodes it. Barcode searches the
 * control tree depth-first and returns the first QR barcode it meets, or null if the tree holds
 * none.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace InfragisticsSamples239.Tests
{
    public class SamplesFormTests
    {
        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        private static UltraQRCodeBarcode Barcode(Control parent)
        {
            foreach (Control child in parent.Controls)
            {
                // The child itself is tested before its subtree, so a barcode higher in the tree
                // is found before any nested one.
                UltraQRCodeBarcode barcode = child as UltraQRCodeBarcode ?? Barcode(child);
                if (barcode != null)
                    return barcode;
            }
            return null;
        }

        [Fact]
        public void Load_ShowsTheBarcodeWithTheFirstStandardValue()
        {
            using (SamplesForm form = new SamplesForm())
            {
                form.Show();
                Application.DoEvents();
                UltraQRCodeBarcode barcode = Barcode(form);
                // On load the mode is Undefined and the data is the first entry of the standard
                // list.
                Assert.Equal(EncodingMode.Undefined, barcode.EncodingMode);
                Assert.Equal("http://www.sample-vendor.example", barcode.Data);
            }
        }

        [Fact]
        public void PickingAnEncodingMode_LoadsItsDataAndSendsTheFirstValue_AndPickingDataShowsIt()
        {
            using (SamplesForm form = new SamplesForm())
            {
                form.Show();
                UltraQRCodeBarcode barcode = Barcode(form);
                UltraComboEditor mode = Find<UltraComboEditor>(form, "cboEncodingMode");
                UltraComboEditor data = Find<UltraComboEditor>(form, "cboData");

                mode.Value = EncodingMode.Numeral;
                Assert.Equal(EncodingMode.Numeral, barcode.EncodingMode);
                Assert.Equal("1", barcode.Data);

                // The chosen value is the int 100000, yet the barcode holds the text "100000", so
                // the value is converted to a string before it is encoded.
                data.Value = 100000;
                Assert.Equal("100000", barcode.Data);

                // Moving to Kanji replaces the chosen number with the first Kanji sample.
                mode.Value = EncodingMode.Kanji;
                Assert.Equal("漢字", barcode.Data);
            }
        }

        [Fact]
        public void SwitchingBetweenModesSharingTheStandardList_KeepsTheChosenValue()
        {
            using (SamplesForm form = new SamplesForm())
            {
                form.Show();
                UltraQRCodeBarcode barcode = Barcode(form);
                // EightBit uses the same list as Undefined, so switching to it keeps the picked
                // value instead of resetting to the list's first entry.
                Find<UltraComboEditor>(form, "cboData").Value = "QR Code";
                Find<UltraComboEditor>(form, "cboEncodingMode").Value = EncodingMode.EightBit;
                Assert.Equal(EncodingMode.EightBit, barcode.EncodingMode);
                Assert.Equal("QR Code", barcode.Data);
            }
        }
    }
}
