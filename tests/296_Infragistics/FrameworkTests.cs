/*
 * Exercises the shared sample framework through its public surface: embedded resource lookup, the
 * sample form and its code panel, the data providers that read files shipped beside the tests, CSV
 * column lookup, and parsing helpers on strings, XML elements and enums. Each test builds what it
 * needs itself. Two tests change process or thread state: one sets the working directory, and the
 * other sets the current culture and restores it in a finally block.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using Infragistics.Extension;
using Xunit;

namespace Infragistics.Extension.Tests
{
    public class FrameworkTests
    {
        [Fact]
        public void ResourceManager_FindsEmbeddedImagesByName_AndNoTheme()
        {
            Assert.NotNull(ResourceManager.GetImage("CS.png"));
            // An unknown resource name yields null rather than an exception.
            Assert.Null(ResourceManager.GetImage("NoSuchImage.png"));
            // Samples load the theme only when it is found.
            Assert.Null(ResourceManager.GetTheme("SampleBrowser.isl"));
        }

        [Fact]
        public void SampleForm_ShowsAndCloses()
        {
            var form = new SampleForm();
            form.Show();
            Application.DoEvents();
            Assert.True(form.Visible);
            Assert.NotNull(form.Controls.Find("sampleInfo", true).SingleOrDefault());
            form.Close();
            // Closing a modeless form that was shown with Show disposes it, so IsDisposed holds
            // right after Close.
            Assert.True(form.IsDisposed);
        }

        [Fact]
        public void SampleInfoControl_InlineCode_EnablesButtonAndOpensOneViewer()
        {
            var info = new SampleInfoControl();
            var button = (Button)info.Controls.Find("btnCSCode", true).Single();
            // With no C# code set yet, the button starts disabled.
            Assert.False(button.Enabled);

            // Setting RTF code text is what enables the button.
            info.SampleCodeCSharp = @"{\rtf1\ansi class A { }\par}";
            Assert.True(button.Enabled);

            button.PerformClick();
            // Two clicks, yet the test expects a single viewer tagged "CSharp", so a second click
            // must not open another one.
            button.PerformClick();
            var viewers = Application.OpenForms.OfType<CodeViewer>().Where(f => (string)f.Tag == "CSharp").ToList();
            try
            {
                Assert.Single(viewers);
                Assert.Contains("class A", viewers[0].richTextBox1.Text);
            }
            finally
            {
                // Closing the viewers keeps them out of Application.OpenForms for later tests.
                viewers.ForEach(v => v.Close());
                info.Dispose();
            }
        }

        [Fact]
        public void DataProviders_ReadTheirShippedData()
        {
            // DataProvider fixes its Data folder from the working directory, as a sample started beside its files does.
            Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory);

            var countries = new WorldDataProvider().GetCountriesData();
            Assert.NotEmpty(countries);
            // The aggregate "World" row is expected to be left out of the country list.
            Assert.DoesNotContain(countries, c => c.CountryName == "World");
            Assert.All(countries, c => Assert.True(c.Population > 0));

            var northWind = new NorthWindDataProvider().Data();
            Assert.True(northWind.Tables["Customers"].Rows.Count > 0);
        }

        [Fact]
        public void CsvData_FindsColumnsByAllWordsIgnoringCase()
        {
            // The header cells carry stray spaces around their names; each line is split on commas
            // into one row of cells.
            var csv = new CsvData(new[] { "Country Name, Gdp Per Capita ,Gdp", "France,40000,2.8e12" }
                .Select(l => l.Split(',').ToList()).ToList());

            // "gdp capita" matches "Gdp Per Capita" because every word of the query appears in it,
            // ignoring case, while "Gdp" lacks "capita"; row 1 is the first data line.
            Assert.Equal("40000", csv[1, "gdp capita"]);
            // A column name that matches no header gives an empty string, and an unparsable value
            // falls back to the given default.
            Assert.Equal(string.Empty, csv[1, "Population"]);
            Assert.Equal(7.5, "n/a".GetDouble(7.5));
        }

        [Fact]
        public void GetDoubleReadsPointDecimalsInAnyCulture()
        {
            var culture = System.Threading.Thread.CurrentThread.CurrentCulture;
            // German culture uses a comma as its decimal separator, so a culture-bound parse would
            // not read "2.5" as 2.5.
            System.Threading.Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("de-DE");
            try
            {
                Assert.Equal(2.5, "2.5".GetDouble());
            }
            finally
            {
                // The thread's culture is put back so later tests on this thread parse as before.
                System.Threading.Thread.CurrentThread.CurrentCulture = culture;
            }
        }

        [Fact]
        public void XElementAndEnumHelpers_FollowTheirRules()
        {
            Assert.True(new XElement("a", "1").GetBool());
            // GetBool takes "1" as true but not the word "true".
            Assert.False(new XElement("a", "true").GetBool());
            // GetInt is an extension method, so it can be called on a null element, and it gives 0
            // there.
            Assert.Equal(0, ((XElement)null).GetInt());
            Assert.Equal(new[] { "CSharp", "VisualBasic" }, EnumEx.ToStrings<CodeType>());
            // A type argument that is not an enum raises InvalidCastException.
            Assert.Throws<InvalidCastException>(() => EnumEx.ToStrings<int>());
        }
    }
}
