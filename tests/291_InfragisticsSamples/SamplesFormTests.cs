/*
 * Drives the samples form through its own controls and checks what ends up on its
 * UltraGeographicMap. Each test gets a fresh form: the constructor points the working directory at
 * the test assembly's folder before it builds and shows the form, and Dispose closes the form and
 * puts the old directory back. xUnit creates one instance per test, so that pair brackets every
 * test. Private members are reached by reflection, and Check flips a box so that the form adds or
 * removes the matching series. One test calls the form's private import-completed handler
 * directly, with records built by hand, to test its magnitude filter.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace InfragisticsSamples291.Tests
{
    /// <summary>The form reads its map data from ../Resources/SamplesBrowser/ of the working directory, so the tests run beside their assembly.</summary>
    public class SamplesFormTests : IDisposable
    {
        /// <summary>
        /// Public is included alongside NonPublic, so Field and the handler lookup find a member
        /// however it is declared.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        /// <summary>
        /// Captured when the field is initialised, before the constructor body changes the
        /// directory, so Dispose restores whatever directory the runner had.
        /// </summary>
        private readonly string oldDirectory = Environment.CurrentDirectory;
        private readonly SamplesForm form;

        public SamplesFormTests()
        {
            // Must run before new SamplesForm(), because the form finds its map data relative to
            // the working directory.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            this.form = new SamplesForm();
            this.form.Show();
            // Pumps pending messages once, so work queued while showing the form has run before
            // the first assertion.
            Application.DoEvents();
        }

        /// <summary>
        /// The form is closed first, so it still sees the directory it was built with while it
        /// closes.
        /// </summary>
        public void Dispose()
        {
            this.form.Close();
            Environment.CurrentDirectory = this.oldDirectory;
        }

        private T Field<T>(string name)
        {
            // A wrong name makes GetField return null, so the test fails here with a
            // NullReferenceException instead of at a later assertion.
            return (T)typeof(SamplesForm).GetField(name, Instance).GetValue(this.form);
        }

        /// <summary>
        /// Read again on every access, so a test always sees the form's current map field.
        /// </summary>
        private UltraGeographicMap Map { get { return this.Field<UltraGeographicMap>("ultraGeographicMap1"); } }

        private void Check(string box, bool value)
        {
            // Setting Checked is all it takes for the form to add or remove the series, as the
            // assertions that follow show; no click is simulated.
            this.Field<UltraCheckEditor>(box).Checked = value;
        }

        [Fact]
        public void Load_ShowsBingImagery_OverTheWindowRect()
        {
            // Assert.IsType checks the exact type and returns the cast value, so the imagery style
            // can be read next.
            BingMapsMapImagery imagery = Assert.IsType<BingMapsMapImagery>(this.Map.BackgroundContent);
            Assert.Equal(BingMapsImageryStyle.AerialWithLabels, imagery.ImageryStyle);
            Assert.Equal(0.15, this.Map.WindowRect.X);
            // No box is checked at load, so the map starts with no series.
            Assert.Empty(this.Map.Series);
        }

        [Fact]
        public void ImageryList_SwitchesToOpenStreetMap()
        {
            // Index 0 of the imagery list is the OpenStreetMap entry; changing SelectedIndex alone
            // is enough to replace the background content.
            this.Field<UltraComboEditor>("uceImagery").SelectedIndex = 0;
            Assert.IsType<OpenStreetMapImagery>(this.Map.BackgroundContent);
        }

        [Fact]
        public void SymbolBox_AddsAndRemovesTheCitySymbols()
        {
            this.Check("chkSymbolSeries", true);
            GeographicSymbolSeries series = Assert.IsType<GeographicSymbolSeries>(this.Map.Series.Single());
            // The symbol series is bound to a list of 9 cities, and it reads each item's longitude
            // from its X member.
            Assert.Equal(9, ((IList)series.DataSource).Count);
            Assert.Equal("X", series.LongitudeMemberPath);
            this.Check("chkSymbolSeries", false);
            // The series is removed from the collection, not just hidden, because Series is empty
            // afterwards.
            Assert.Empty(this.Map.Series);
        }

        [Fact]
        public void ShapefileBoxes_AddTheirSeries_ReadingTheirShapefiles()
        {
            this.Check("chkProportionalSymbolSeries", true);
            this.Check("chkPolylineSeries", true);
            this.Check("chkShapeSeries", true);
            // Each box adds exactly one series. Their data comes from shapefiles that are found
            // through the working directory set in the constructor.
            Assert.Equal(3, this.Map.Series.Count);
            GeographicProportionalSymbolSeries quakes = this.form.MyProportionalSymbolSeries;
            Assert.Equal("Fields[magnitude]", quakes.RadiusMemberPath);
            Assert.Equal(50, quakes.RadiusScale.MaximumValue);
            ShapefileConverter roads = Assert.IsType<ShapefileConverter>(this.form.MyPolylineSeries.DataSource);
            // The LocalPath of the converter's source Uri must name a file that exists.
            Assert.True(System.IO.File.Exists(roads.ShapefileSource.LocalPath));
            Assert.Equal("Points", this.form.MyShapeSeries.ShapeMemberPath);
        }

        [Fact]
        public void ProportionalSymbols_ShowOnlyQuakesAboveMagnitudeFiveAndAHalf()
        {
            ShapefileConverter converter = new ShapefileConverter();
            // Four records that carry only a magnitude field are passed straight to the handler,
            // so no shapefile is read.
            foreach (string magnitude in new[] { "5.5", "5.6", "7.0", "3.2" })
            {
                ShapefileRecord record = new ShapefileRecord();
                record.Fields["magnitude"] = magnitude;
                converter.Add(record);
            }
            GeographicProportionalSymbolSeries series = this.form.MyProportionalSymbolSeries;
            // The converter is passed as the sender, with a completion that has no error and is
            // not cancelled. Of 5.5, 5.6, 7.0 and 3.2, only 5.6 and 7.0 remain. 5.5 itself is
            // dropped, so the bound is strictly above 5.5, and the records keep their input order.
            typeof(SamplesForm).GetMethod("ProportionalSymbolSeriesShapeFileConverter_ImportCompleted", Instance).Invoke(this.form, new object[] { converter, new AsyncCompletedEventArgs(null, false, null) });
            Assert.Equal(new[] { "5.6", "7.0" }, ((IEnumerable)series.DataSource).Cast<ShapefileRecord>().Select(r => r.Fields["magnitude"]).ToArray());
            Assert.Equal(MarkerType.Circle, series.MarkerType);
        }

        [Fact]
        public void PrecipitationBoxes_ShareOneTriangulation_ForContoursAndAreas()
        {
            this.Check("chkContourLineSeries", true);
            this.Check("chkScatterAreaSeries", true);
            GeographicContourLineSeries contours = this.form.MyContourLineSeries;
            GeographicScatterAreaSeries areas = this.form.MyScatterAreaSeries;
            Assert.Equal(2, this.Map.Series.Count);
            Assert.Equal(4, contours.FillScale.Brushes.Count);
            Assert.Equal(4, ((CustomPaletteColorScale)areas.ColorScale).Palette.Count);
            // Both precipitation series must refer to the very same data source object, so one
            // triangulation feeds the contours and the areas.
            Assert.Same(contours.DataSource, areas.DataSource);
            Assert.Equal("V1", areas.TriangleVertexMemberPath1);
        }

        [Fact]
        public void TooltipsBox_GivesTheSeriesTheirTooltips_AndUncheckingRemovesThem()
        {
            this.Check("chkSymbolSeries", true);
            this.Check("chkShapeSeries", true);
            // The series are added before tooltips are switched on, which checks that switching
            // them on reaches series that already exist.
            this.Check("chkTooltips", true);

            // The first city in the symbol data is Los Angeles.
            GeoLocation city = ((IList)this.form.MySymbolSeries.DataSource).Cast<GeoLocation>().First();
            Control tip = this.form.MySymbolSeries.GetTooltipContent(city);
            Assert.Equal("Los Angeles", ((MyCustomTooltip)tip).TooltipText);

            ShapefileRecord country = new ShapefileRecord();
            country.Fields["CNTRY_NAME"] = "Iceland";
            Assert.Equal("Iceland", ((MyCustomTooltip)this.form.MyShapeSeries.GetTooltipContent(country)).TooltipText);
            // A null item gets no tooltip, and no exception is thrown.
            Assert.Null(this.form.MyShapeSeries.GetTooltipContent(null));

            // A series added while tooltips are on gets them too.
            this.Check("chkProportionalSymbolSeries", true);
            ShapefileRecord quake = new ShapefileRecord();
            quake.Fields["region"] = "Alaska";
            quake.Fields["magnitude"] = "6.1";
            // A quake's tooltip puts the region and the magnitude on two lines, separated by
            // Environment.NewLine.
            Assert.Equal("Region Alaska" + Environment.NewLine + "Magnitude 6.1", ((MyCustomTooltip)this.form.MyProportionalSymbolSeries.GetTooltipContent(quake)).TooltipText);

            // Unchecking takes the tooltips away again, so the same city now gives null.
            this.Check("chkTooltips", false);
            Assert.Null(this.form.MySymbolSeries.GetTooltipContent(city));
        }
    }
}
