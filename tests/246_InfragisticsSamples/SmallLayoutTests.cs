using System.Linq;
using System.Windows.Forms;
using Infragistics.Samples;
using Xunit;

namespace InfragisticsSamples246.Tests
{
    public class SmallLayoutTests
    {
        // The part has C# code only: its VB code button is off, the C# one on.
        [Fact]
        public void SampleCode_OffersTheCSharpCodeOnly()
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                Assert.True(form.Controls.Find("btnCSCode", true).Single().Enabled);
                Assert.False(form.Controls.Find("btnVBCode", true).Single().Enabled);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
