using System.Linq;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace MultiSelectCombosCS.Tests
{
    /// <summary>Check All beside the combo editor lists every item in the editor's text; Uncheck All empties it.</summary>
    public class ComboEditorTextTests
    {
        [Fact]
        public void CheckAll_ShowsTheCheckedItems_UncheckAllClearsThem()
        {
            Form1Tests.Run(form =>
            {
                UltraComboEditor combo = Form1Tests.Find<UltraComboEditor>(form, "ultraComboEditor");
                Form1Tests.Find<UltraButton>(form, "btnCheckAllComboEditor").PerformClick();
                Assert.Equal(string.Join(", ", combo.Items.Select(i => i.DisplayText)), combo.Text);
                Form1Tests.Find<UltraButton>(form, "btnUncheckAllComboEditor").PerformClick();
                Assert.Equal("", combo.Text);
            });
        }
    }
}
