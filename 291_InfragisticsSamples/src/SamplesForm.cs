/*
 * Sets up a geographic map sample: a combo box picks the map's base imagery, and check boxes add
 * or remove six data series and turn custom tooltips on or off. Each series property builds its
 * series the first time it is read. For file-backed series it also creates a converter, and that
 * converter's ImportCompleted handler later sets the series' data source and styling, so a series
 * can be on the map before its data arrives. The constructor runs designer setup, then
 * InitializeForm wires the events, and the Load handler fills the combo box, which applies the
 * starting imagery. SetSeries and ShowTooltips together keep the tooltip handler attached at most
 * once per series.
 */
#region Using directives

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
using System.Collections.ObjectModel;
using System.Linq;
using Infragistics.Extension;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinForm;

#endregion // Using directives

namespace Infragistics.Samples
{
    /// <summary>
    /// Summary description for SamplesForm.
    /// </summary>
	public partial class SamplesForm : System.Windows.Forms.Form
	{
        #region Member Variables

        // imagery
        private const string OpenStreetMapImagery = "Open Street";
        /// <summary>
        /// These two constants are both the items in the imagery combo box and the case labels in
        /// UceImagery_ValueChanged. Changing one constant's text therefore changes both places
        /// together.
        /// </summary>
        private const string BingMapsMapImagery = "Bing Maps";
        /// <summary>
        /// Imagery instances are created on first use and then cached, so switching back and forth
        /// between providers reuses the same object instead of building a new one each time.
        /// </summary>
        private BingMapsMapImagery bingMapsMapImagery;
        private OpenStreetMapImagery openStreetMapImagery;

        // data series
        private GeographicSymbolSeries mySymbolSeries;
        /// <summary>
        /// Each series field is null until its property getter runs. Later reads return the same
        /// instance, so unchecking and rechecking a box adds back the series that already holds its
        /// data.
        /// </summary>
        private GeographicProportionalSymbolSeries myProportionalSymbolSeries;
        private GeographicContourLineSeries myContourLineSeries;
        private GeographicScatterAreaSeries myScatterAreaSeries;
        private GeographicPolylineSeries myPolylineSeries;
        private GeographicShapeSeries myShapeSeries;
        /// <summary>
        /// Each shapefile-backed series gets its own converter. The contour and scatter area series
        /// share the single itfConverter below, because both are drawn from the same triangulated
        /// data.
        /// </summary>
        private ShapefileConverter proportionalSymbolSeriesShapeFileConverter;
        private ShapefileConverter polylineSeriesShapeFileConverter;
        private ShapefileConverter shapeSeriesShapeFileConverter;
        private ItfConverter itfConverter;

        // tooltip
        private MyCustomTooltip myCustomTooltip;

        #endregion // Member Variables

        #region Properties

        /// <summary>
        /// Gets a Series object to represent markers
        /// using a list of GeoLocation values as data source.
        /// </summary>
        public GeographicSymbolSeries MySymbolSeries
        {
            // The data here is built in memory, so unlike the file-backed series this one has its
            // data source right away and needs no completion handler.
            get
            {
                // create instance of Series object
                if (this.mySymbolSeries == null)
                {
                    // create data source using GeoLocation objects
                    var otherList = new List<GeoLocation>() 
                    { 
                        new GeoLocation(){ Name = "Los Angeles", X = -118.2434, Y = 34.0522 },
                        new GeoLocation(){ Name = "Mexico City", X = -99.1276, Y = 19.427 },
                        new GeoLocation(){ Name = "New York", X = -73.987, Y = 40.7561 },
                        new GeoLocation(){ Name = "Sao Paolo", X = -46.6388, Y = -23.5489 },
                        new GeoLocation(){ Name = "London", X = 0.12, Y = 51.5 },
                        new GeoLocation(){ Name = "Moscow", X = 37.51, Y = 55.75 },
                        new GeoLocation(){ Name = "New Delhi", X = 77.225, Y = 28.6353 },
                        new GeoLocation(){ Name = "Tokyo", X = 139.6917, Y = 35.6895 },
                        new GeoLocation(){ Name = "Sidney", X = 151.2, Y = -33.83 }
                     };

                    // create series using the data source
                    this.mySymbolSeries = new GeographicSymbolSeries();
                    // The list is bound as is; each GeoLocation becomes one marker.
                    this.mySymbolSeries.DataSource = otherList;
                    // X carries longitude and Y carries latitude. For example, London is X = 0.12,
                    // Y = 51.5, a point just east of the prime meridian and north of the equator.
                    this.mySymbolSeries.LongitudeMemberPath = "X";
                    this.mySymbolSeries.LatitudeMemberPath = "Y";
                }

                // The tooltip handler casts this series' items to GeoLocation, which is the item
                // type bound just above.
                return this.mySymbolSeries;
            }
        }

        /// <summary>
        /// Gets a Series object to represent markers
        /// with varying sized using part of a shapefile as data source.
        /// </summary>
        public GeographicProportionalSymbolSeries MyProportionalSymbolSeries
        {
            // The getter returns a series with no data yet;
            // ProportionalSymbolSeriesShapeFileConverter_ImportCompleted sets its data source and
            // every mapping once the shapefile has been read.
            get
            {
                // create instance of Series object
                if (this.myProportionalSymbolSeries == null)
                {
                    // create instance of shapefile converter
                    this.myProportionalSymbolSeries = new GeographicProportionalSymbolSeries();
                    // The null check means the converter and its handler subscription are only set
                    // up once, even though the series check above already limits this to the first
                    // read.
                    if (this.proportionalSymbolSeriesShapeFileConverter == null)
                    {
                        this.proportionalSymbolSeriesShapeFileConverter = new ShapefileConverter();
                        // The handler is attached before the sources are assigned, so it is
                        // already in place when the converter reports completion.
                        this.proportionalSymbolSeriesShapeFileConverter.ImportCompleted +=
                            new AsyncCompletedEventHandler(ProportionalSymbolSeriesShapeFileConverter_ImportCompleted);
                        // The relative path is resolved against the process's current directory by
                        // FileInfo.FullName. That gives an absolute file URI, so the relative
                        // option on UriKind is never used.
                        this.proportionalSymbolSeriesShapeFileConverter.ShapefileSource = 
                            new Uri(new FileInfo("../Resources/SamplesBrowser/earthquakes-usgs.shp").FullName, UriKind.RelativeOrAbsolute);
                        this.proportionalSymbolSeriesShapeFileConverter.DatabaseSource =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/earthquakes-usgs.dbf").FullName, UriKind.RelativeOrAbsolute);
                    }
                }

                // The series may be added to the map while still empty. Its markers appear once
                // the import handler fills it in.
                return this.myProportionalSymbolSeries;
            }
        }

        /// <summary>
        /// Gets a Series object to represent contour lines
        /// inside a triangle mesh using an itf file as data source.
        /// </summary>
        public GeographicContourLineSeries MyContourLineSeries
        {
            // Reading this property creates only the contour series. The shared itfConverter is
            // created here or in MyScatterAreaSeries, whichever getter runs first.
            get
            {
                // create instance of Series object
                if (this.myContourLineSeries == null)
                {
                    // create instance of itf converter
                    this.myContourLineSeries = new GeographicContourLineSeries();
                    // If the scatter area getter already created the converter, this block is
                    // skipped. The existing import then configures this series through
                    // ItfConverter_ImportCompleted, which reads both properties.
                    if (this.itfConverter == null)
                    {
                        this.itfConverter = new ItfConverter();
                        this.itfConverter.ImportCompleted +=
                            new AsyncCompletedEventHandler(ItfConverter_ImportCompleted);
                        this.itfConverter.Source =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/nws_precip_1day_observed_20110831.itf").FullName, UriKind.RelativeOrAbsolute);
                    }
                }

                return this.myContourLineSeries;
            }
        }

        /// <summary>
        /// Gets a Series object to represent scattered colored areas
        /// inside a triangle mesh using an itf file as data source.
        /// </summary>
        public GeographicScatterAreaSeries MyScatterAreaSeries
        {
            // This getter mirrors MyContourLineSeries and feeds from the same itf source and the
            // same completion handler.
            get
            {
                // create instance of Series object
                if (this.myScatterAreaSeries == null)
                {
                    // create instance of itf converter
                    this.myScatterAreaSeries = new GeographicScatterAreaSeries();
                    // Whichever getter runs first creates the converter. The null check stops a
                    // second converter and a second handler subscription from being made.
                    if (this.itfConverter == null)
                    {
                        this.itfConverter = new ItfConverter();
                        this.itfConverter.ImportCompleted +=
                            new AsyncCompletedEventHandler(ItfConverter_ImportCompleted);
                        this.itfConverter.Source =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/nws_precip_1day_observed_20110831.itf").FullName, UriKind.RelativeOrAbsolute);
                    }
                }

                return this.myScatterAreaSeries;
            }
        }

        /// <summary>
        /// Gets a Series object to represent polylines
        /// using a shapefile as data source.
        /// </summary>
        public GeographicPolylineSeries MyPolylineSeries
        {
            // The series starts empty; PolylineSeriesShapeFileConverter_ImportCompleted binds the
            // converter's records and sets the outline once the roads shapefile has been read.
            get
            {
                // create instance of Series object
                if (this.myPolylineSeries == null)
                {
                    // create instance of shapefile converter
                    this.myPolylineSeries = new GeographicPolylineSeries();
                    // The handler is subscribed before the shapefile and database sources are set,
                    // for the same reason as the other converters.
                    if (this.polylineSeriesShapeFileConverter == null)
                    {
                        this.polylineSeriesShapeFileConverter = new ShapefileConverter();
                        this.polylineSeriesShapeFileConverter.ImportCompleted +=
                            new AsyncCompletedEventHandler(PolylineSeriesShapeFileConverter_ImportCompleted);
                        // The .shp source supplies geometry and the .dbf source supplies the
                        // attribute fields read through Fields[...] elsewhere.
                        this.polylineSeriesShapeFileConverter.ShapefileSource =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/north_america_primary_roads.shp").FullName, UriKind.RelativeOrAbsolute);
                        this.polylineSeriesShapeFileConverter.DatabaseSource =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/north_america_primary_roads.dbf").FullName, UriKind.RelativeOrAbsolute);
                    }
                }

                return this.myPolylineSeries;
            }
        }

        /// <summary>
        /// Gets a Series object to represent shapes
        /// using a shapefile as data source.
        /// </summary>
        public GeographicShapeSeries MyShapeSeries
        {
            // The series starts empty; ShapeSeriesShapeFileConverter_ImportCompleted fills it in.
            // Its records carry the CNTRY_NAME field that the tooltip handler reads.
            get
            {
                // create instance of Series object
                if (this.myShapeSeries == null)
                {
                    // create instance of shapefile converter
                    this.myShapeSeries = new GeographicShapeSeries();
                    // The converter is created once and stays referenced by this field for the
                    // form's lifetime.
                    if (this.shapeSeriesShapeFileConverter == null)
                    {
                        this.shapeSeriesShapeFileConverter = new ShapefileConverter();
                        this.shapeSeriesShapeFileConverter.ImportCompleted +=
                            new AsyncCompletedEventHandler(ShapeSeriesShapeFileConverter_ImportCompleted);
                        this.shapeSeriesShapeFileConverter.ShapefileSource =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/world_countries.shp").FullName, UriKind.RelativeOrAbsolute);
                        this.shapeSeriesShapeFileConverter.DatabaseSource =
                            new Uri(new FileInfo("../Resources/SamplesBrowser/world_countries.dbf").FullName, UriKind.RelativeOrAbsolute);
                    }
                }

                return this.myShapeSeries;
            }
        }

        /// <summary>
        /// One tooltip control is created lazily and shared by every series. Each hover overwrites
        /// its text and size before it is returned.
        /// </summary>
        internal MyCustomTooltip MyCustomTooltip
        {
            get
            {
                if (myCustomTooltip == null) 
                {
                    myCustomTooltip = new MyCustomTooltip(); 
                }
                return myCustomTooltip;
            }
        }

        #endregion // Properties

        #region Events

        // ====================================
        // Form_Load
        // ====================================
        private void SamplesForm_Load(object sender, System.EventArgs e)
        {
            // initialize combo editor with imagery types
            List<string> imageryList = new List<string>()
            {
                OpenStreetMapImagery,
                BingMapsMapImagery
            };
            // The list order sets the indices: 0 is OpenStreetMapImagery and 1 is
            // BingMapsMapImagery.
            this.uceImagery.DataSource = imageryList;
            this.uceImagery.DropDownStyle = DropDownStyle.DropDownList;
            // InitializeForm already attached UceImagery_ValueChanged, so selecting index 1 here
            // applies the Bing Maps imagery when the form loads.
            this.uceImagery.SelectedIndex = 1;

            // set window rect
            this.ultraGeographicMap1.WindowRect = new Infragistics.Win.DataVisualization.Rectangle(0.15, 0.12, 0.7, 0.7);
        }

        // =======================
        // UceImagery_ValueChanged
        // =======================
        private void UceImagery_ValueChanged(object sender, System.EventArgs e)
        {
            // get reference to ultraComboEditor object
            UltraComboEditor ultraComboEditor = sender as UltraComboEditor;
            // The cast guard lets the handler ignore any sender that is not a combo editor.
            if (ultraComboEditor == null)
                return;

            // initialize imagery based on combo selection
            switch (ultraComboEditor.Value.ToString())
            {
                // The selection's string form is matched against the constants. A value that
                // matches neither leaves the current imagery unchanged.
                case OpenStreetMapImagery:
                    this.SetOpenStreetMapImagery();
                    break;

                case BingMapsMapImagery:
                    this.SetBingMapsMapImagery();
                    break;
            }
        }

        // ======================
        // CheckBox_CheckedChanged
        // ======================
        private void CheckBox_CheckedChanged(object sender, System.EventArgs e)
        {
            // get reference to ultraCheckEditor
            UltraCheckEditor ultraCheckEditor = sender as UltraCheckEditor;
            // One handler serves all seven check boxes, and the guard ignores any sender that is
            // not a check editor.
            if (ultraCheckEditor == null)
                return;
            // Dispatch depends on the Name values assigned in the designer. Renaming a check box
            // there without changing the case labels below would stop it from doing anything.
            string checkBoxName = ultraCheckEditor.Name;

            // check which series was checked
            switch (checkBoxName)
            {
                // Reading the property here is what creates the series on first use. For
                // file-backed series that also sets up the converter.
                case ("chkSymbolSeries"):
                    this.SetSeries(ultraCheckEditor.Checked, this.MySymbolSeries);
                    break;

                case ("chkProportionalSymbolSeries"):
                    this.SetSeries(ultraCheckEditor.Checked, this.MyProportionalSymbolSeries);
                    break;

                case ("chkContourLineSeries"):
                    this.SetSeries(ultraCheckEditor.Checked, this.MyContourLineSeries);
                    break;

                case ("chkScatterAreaSeries"):
                    this.SetSeries(ultraCheckEditor.Checked, this.MyScatterAreaSeries);
                    break;

                case ("chkPolylineSeries"):
                    this.SetSeries(ultraCheckEditor.Checked, this.MyPolylineSeries);
                    break;

                case ("chkShapeSeries"):
                    this.SetSeries(ultraCheckEditor.Checked, this.MyShapeSeries);
                    break;

                // The tooltip box does not add or remove a series; it only attaches or detaches
                // the tooltip handler on the series already on the map.
                case ("chkTooltips"):
                    this.ShowTooltips(ultraCheckEditor.Checked);
                    break;
            }
        }

        // ============================
        // Series_TooltipContentUpdating
        // ============================
        private Control Series_TooltipContentUpdating(object sender, ChartTooltipContentEventArgs e)
        {
            // prepare containter data for tooltip as needed
            ChartDataContext context = e.DataContext;
            // The handler returns a control, and null means this handler supplies no tooltip
            // content for that point.
            object item = context.Item;
            // Without an item there is nothing to describe, so no tooltip is built.
            if (item == null)
            {
                return null;
            }

            // customize tooltip
            switch (context.Series.ToString())
            {
                // Series are told apart by matching their string form against full type names.
                // Each case then casts the item to the type that series is bound to.
                case ("Infragistics.Win.DataVisualization.GeographicSymbolSeries") :
                    this.MyCustomTooltip.SetText(((GeoLocation)item).Name);
                    break;
                // Region and magnitude come from the earthquake records' attribute fields. They
                // are shown on two lines, separated by Environment.NewLine.
                case ("Infragistics.Win.DataVisualization.GeographicProportionalSymbolSeries"):
                    object regionValue = ((ShapefileRecord)item).Fields["region"];
                    object magnitudeValue = ((ShapefileRecord)item).Fields["magnitude"];
                    // For example, a record with region "X" and magnitude 6.1 shows "Region X" on
                    // the first line and "Magnitude 6.1" on the second.
                    this.MyCustomTooltip.SetText(string.Format("Region {0}{1}Magnitude {2}", regionValue, Environment.NewLine, magnitudeValue));
                    break;
                // Shape series items are country records, and the CNTRY_NAME field supplies the
                // tooltip text.
                case ("Infragistics.Win.DataVisualization.GeographicShapeSeries"):
                    object name = ((ShapefileRecord)item).Fields["CNTRY_NAME"]; 
                    this.MyCustomTooltip.SetText( name.ToString());
                    break;
                // Contour line, scatter area and polyline series match no case, so they get no
                // custom tooltip from this handler.
                default:
                    return null;
            }

            // set size of myCustomTooltip so it fits contents
            this.MyCustomTooltip.SetControlSize();
            // SetControlSize runs after SetText so the size fits the new text, not the text from
            // the previous hover.
            return this.MyCustomTooltip;
        }

        // ===============================================
        // ProportionalSymbolSeriesShapeFileConverter_ImportCompleted
        // ===============================================
        private void ProportionalSymbolSeriesShapeFileConverter_ImportCompleted(object sender, AsyncCompletedEventArgs e)
        {
            // get references to shapefile converter and proportional symbol series
            ShapefileConverter shapefileConverter = sender as ShapefileConverter;
            // The cast guard makes the handler do nothing if the sender is not a shapefile
            // converter.
            if (shapefileConverter == null)
                return;

            // set series data source and various mappings
            this.MyProportionalSymbolSeries.DataSource =
                shapefileConverter
                    .Where(i => (double.Parse(i.Fields["magnitude"].ToString()) > 5.5))
                    .ToList();
            // The getter was already read above, so the backing field is not null here and can be
            // used directly.
            this.myProportionalSymbolSeries.Brush = new SolidColorBrush(Color.DimGray);
            this.myProportionalSymbolSeries.MarkerBrush = new SolidColorBrush(Color.DimGray);
            this.myProportionalSymbolSeries.Thickness = 0.5;
            this.myProportionalSymbolSeries.MarkerType = MarkerType.Circle;
            this.myProportionalSymbolSeries.LatitudeMemberPath = "Fields[lat]";
            this.myProportionalSymbolSeries.LongitudeMemberPath = "Fields[lon]";
            // Radius and fill both come from magnitude, so stronger quakes draw as larger markers
            // with a different fill.
            this.myProportionalSymbolSeries.RadiusMemberPath = "Fields[magnitude]";
            this.myProportionalSymbolSeries.FillMemberPath = "Fields[magnitude]";
            // Magnitudes are mapped linearly onto marker radii from 2 to 50. The smallest bound
            // magnitude gets radius 2 and the largest gets radius 50.
            this.myProportionalSymbolSeries.RadiusScale.MinimumValue = 2;
            this.myProportionalSymbolSeries.RadiusScale.MaximumValue = 50;
            this.myProportionalSymbolSeries.RadiusScale.IsLogarithmic = false;
            this.myProportionalSymbolSeries.RadiusScale.LogarithmBase = 2;
        }

        // ===============================================
        // PolylineSeriesShapeFileConverter_ImportCompleted
        // ===============================================
        private void PolylineSeriesShapeFileConverter_ImportCompleted(object sender, AsyncCompletedEventArgs e)
        {
            // get references to shapefile converter and polyline series
            ShapefileConverter shapefileConverter = sender as ShapefileConverter;
            // The cast guard makes the handler do nothing if the sender is not a shapefile
            // converter.
            if (shapefileConverter == null)
                return;

            // set series data source and various mappings
            this.MyPolylineSeries.DataSource = shapefileConverter;
            // The converter itself is the data source: it is enumerable over its records, as the
            // LINQ query in the proportional symbol handler also relies on. Each record's Points
            // give the road's line geometry.
            this.MyPolylineSeries.Outline = new SolidColorBrush(Color.Red);
            this.MyPolylineSeries.ShapeMemberPath = "Points";
        }

        // ======================================
        // ShapeSeriesShapeFileConverter_ImportCompleted
        // ======================================
        private void ShapeSeriesShapeFileConverter_ImportCompleted(object sender, AsyncCompletedEventArgs e)
        {
            // get references to shapefile converter and shape series
            ShapefileConverter shapefileConverter = sender as ShapefileConverter;
            // The cast guard makes the handler do nothing if the sender is not a shapefile
            // converter.
            if (shapefileConverter == null)
                return;

            // set series data source and various mappings
            this.MyShapeSeries.DataSource = shapefileConverter;
            // Points holds each country record's outline geometry. Brush fills the shapes and
            // Outline strokes their borders.
            this.MyShapeSeries.ShapeMemberPath = "Points";
            this.MyShapeSeries.Brush = new SolidColorBrush(Color.Red);
            this.MyShapeSeries.Outline = new SolidColorBrush(Color.Blue);
        }

        // ======================================
        // ItfConverter_ImportCompleted
        // ======================================
        private void ItfConverter_ImportCompleted(object sender, AsyncCompletedEventArgs e)
        {
            // get references to itf converter
            ItfConverter itfConverter = sender as ItfConverter;
            // The cast guard makes the handler do nothing if the sender is not an itf converter.
            if (itfConverter == null)
                return;

            // initialize contour line series color scale
            ValueBrushScale myValueBrushScale = new ValueBrushScale();
            // Values from 0.05 to 1.8 are spread across the four brushes in order, from dark red
            // at the low end to yellow at the high end.
            myValueBrushScale.MinimumValue = 0.05;
            myValueBrushScale.MaximumValue = 1.8;
            myValueBrushScale.IsLogarithmic = false;
            myValueBrushScale.Brushes = new BrushCollection();
            myValueBrushScale.Brushes.Add(new SolidColorBrush(Color.DarkRed));
            myValueBrushScale.Brushes.Add(new SolidColorBrush(Color.Red));
            myValueBrushScale.Brushes.Add(new SolidColorBrush(Color.Orange));
            myValueBrushScale.Brushes.Add(new SolidColorBrush(Color.Yellow));
            // The handler configures both itf-backed series. Reading these properties creates any
            // series that does not exist yet, so both are ready no matter which one was checked
            // first.
            this.MyContourLineSeries.FillScale = myValueBrushScale;

            // set series data source and properties
            this.MyContourLineSeries.Thickness = 2;
            this.MyContourLineSeries.LongitudeMemberPath = "Point.X";
            this.MyContourLineSeries.LatitudeMemberPath = "Point.Y";
            this.MyContourLineSeries.TriangleVertexMemberPath1 = "V1";
            this.MyContourLineSeries.TriangleVertexMemberPath2 = "V2";
            this.MyContourLineSeries.TriangleVertexMemberPath3 = "V3";
            // Points supplies the vertex positions through Point.X and Point.Y. Triangles supplies
            // index triples through V1, V2 and V3 that join those points into the mesh.
            this.MyContourLineSeries.DataSource = itfConverter.TriangulationSource.Points;
            this.MyContourLineSeries.TrianglesSource = itfConverter.TriangulationSource.Triangles;

            // initialize scatter area series color scale
            CustomPaletteColorScale myCustomPaletteColorScale = new CustomPaletteColorScale();
            // This range stops at 1.75 instead of 1.8, so the same data value can fall at a
            // slightly different place in the palette than on the contour scale.
            myCustomPaletteColorScale.MinimumValue = 0.05;
            myCustomPaletteColorScale.MaximumValue = 1.75;
            myCustomPaletteColorScale.Palette = new ObservableCollection<Color>() { Color.DarkRed, Color.Red, Color.Orange, Color.Yellow };

            // set series data source and properties
            this.MyScatterAreaSeries.ColorScale = myCustomPaletteColorScale;
            this.MyScatterAreaSeries.LongitudeMemberPath = "Point.X";
            this.MyScatterAreaSeries.LatitudeMemberPath = "Point.Y";
            this.MyScatterAreaSeries.TriangleVertexMemberPath1 = "V1";
            this.MyScatterAreaSeries.TriangleVertexMemberPath2 = "V2";
            this.MyScatterAreaSeries.TriangleVertexMemberPath3 = "V3";
            // This is the same point and triangle data as the contour series, so the two layers
            // line up over one mesh.
            this.MyScatterAreaSeries.DataSource = itfConverter.TriangulationSource.Points;
            this.MyScatterAreaSeries.TrianglesSource = itfConverter.TriangulationSource.Triangles;
        }

        #endregion // Events

        #region Methods

        // ===============================
        // SetOpenStreetMapImagery
        // ===============================
        private void SetOpenStreetMapImagery()
        {
            // set instance of OpenStreetMapImagery as imagery of this.ultraGeographicMap1
            if (this.openStreetMapImagery == null)
            {
                // The provider is built once, then cached in the field for later switches.
                this.openStreetMapImagery = new OpenStreetMapImagery();
            }
            // SetImagery replaces whatever imagery the map showed before.
            this.ultraGeographicMap1.SetImagery(this.openStreetMapImagery);
        }

        // ===============================
        // SetBingMapsMapImagery
        // ===============================
        private void SetBingMapsMapImagery()
        {
            // set instance of BingMapsMapImagery as imagery of this.ultraGeographicMap1
            if (this.bingMapsMapImagery == null)
            {
                // The Bing provider is configured only when it is first built. A changed style or
                // key takes effect only on the first switch to Bing during the form's lifetime.
                this.bingMapsMapImagery = new BingMapsMapImagery();
                this.bingMapsMapImagery.ImageryStyle = BingMapsImageryStyle.AerialWithLabels ;
                this.bingMapsMapImagery.ApiKey = "YOUR_BING_MAPS_API_KEY";
            }
            this.ultraGeographicMap1.SetImagery(this.bingMapsMapImagery);
        }

        // =========
        // SetSeries
        // =========
        private void SetSeries(bool showSeries, Series series)
        {
            // if checkbox checked, add series to series viewer
            // otherwise, remove series from series viewer
            if (showSeries == true)
            {
                // add series to series collection
                this.ultraGeographicMap1.Series.Add(series);
                // add data tooltip if needed
                if (this.chkTooltips.Checked == true)
                {
                    // Detaching the handler from every series and then attaching it again leaves
                    // each series, including the one just added, with exactly one subscription
                    // instead of doubling up on the existing ones.
                    this.ShowTooltips(false);
                    this.ShowTooltips(true);
                }
            }
            else
            {
                // remove series from series collection
                if (this.ultraGeographicMap1.Series.Contains(series))
                {
                    // The Contains check makes unchecking a series that was never added do
                    // nothing.
                    this.ultraGeographicMap1.Series.Remove(series);
                    // Detaching the handler here means a later re-add followed by
                    // ShowTooltips(true) does not leave two subscriptions on the cached series.
                    series.TooltipContentUpdating -=
                        new ChartTooltipContentHandler(Series_TooltipContentUpdating);
                }
            }
        }

        // =========
        // ShowTooltips
        // =========
        private void ShowTooltips(bool showTooltips)
        {
            // iterate over series and modify tooltip event handler
            foreach (Series series in this.ultraGeographicMap1.Series)
	        {
                // Only series already in the map's collection are affected. Series added later get
                // the handler through SetSeries.
                if (showTooltips == true)
                {
                    series.TooltipContentUpdating +=
                        new ChartTooltipContentHandler(Series_TooltipContentUpdating);
                }
                else
                {
                    // Removing a delegate that is not subscribed does nothing, so calling this
                    // with false is harmless for series that never had tooltips.
                    series.TooltipContentUpdating -=
                        new ChartTooltipContentHandler(Series_TooltipContentUpdating);
                }
            }
        }

        #endregion // Methods

        #region Constructor

        // =============
        // Constructor
        // =============
        public SamplesForm()
        {
            // The designer setup has to run first, because InitializeForm reads and wires controls
            // that it creates.
            this.InitializeComponent();
            this.InitializeForm();
            // Load runs after construction, by which point every handler is attached, so the
            // SelectedIndex set in SamplesForm_Load already triggers imagery selection.
            this.Load += new EventHandler(SamplesForm_Load);
        }

        // ==========================
        // InitializeForm
        // ==========================
	    public void InitializeForm()
	    {
		    // Form Caption
            // NOTE: when WinForms FormManager(s) are used, it overrides the Form's Text with the Form.Settings.Caption
		    this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

		    FormManager.LoadImagesFor( this, this.SplitterTop, this.SplitterRight, null);

            // These resource values replace the designer's initial sampleInfo settings.
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;

            // bind events
            this.uceImagery.ValueChanged += new EventHandler(UceImagery_ValueChanged);

            // checkbox checked
            this.chkSymbolSeries.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
            // All check boxes share CheckBox_CheckedChanged, which tells them apart by control
            // Name.
            this.chkProportionalSymbolSeries.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
            this.chkContourLineSeries.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
            this.chkScatterAreaSeries.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
            this.chkPolylineSeries.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
            this.chkShapeSeries.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
            this.chkTooltips.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
	    }

        #endregion // Constructor
    }
}
