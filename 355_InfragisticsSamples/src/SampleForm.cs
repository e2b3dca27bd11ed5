/*
 * Generates random sports rows, wraps them in a FlatDataSource with initial rows, columns and a
 * measure, and gives that one source to both the pivot grid and the data selector. Once the source
 * finishes initializing asynchronously, it is asked for its hierarchies for the grid. Handlers on
 * the source relabel the "all" members, format the Budget measure, and replace its aggregation
 * with total budget divided by total players. The form's caption, splitter images and code-viewer
 * text are set on Load from resources. Program.Main loads an optional theme and runs the form.
 */
using System;
using System.Collections.Generic;
using Infragistics.Win.UltraWinForm;
using System.Windows.Forms;
using Infragistics.Win.UltraWinPivotGrid;
using Infragistics.Olap.FlatData;
using Infragistics.Olap;
using Infragistics.Win;
using System.ComponentModel;
using Infragistics.Shared;
using Infragistics.Extension;
using System.Linq;

namespace Infragistics.Samples
{
    public partial class SampleForm : Form
    {
        /// <summary>
        /// Used three ways: as the number of rows generated, as the divisor applied to each raw
        /// budget, and as the exclusive upper bound for player counts, so changing it changes all
        /// three.
        /// </summary>
        const int DATA_COUNT = 100;

        /// <summary>
        /// Filled once by InitCities and then reused; the null check there makes later calls do
        /// nothing.
        /// </summary>
        private List<CityData> _cities;
        /// <summary>
        /// Filled once by InitSports; "Soccer" is listed twice, so it is drawn about twice as often
        /// as any other sport.
        /// </summary>
        private List<string> _sports;
        /// <summary>
        /// Seeded from the current millisecond (0 to 999), so there are at most 1000 different
        /// generated data sets.
        /// </summary>
        private readonly Random _rand;

        /// <summary>
        /// InitializeComponent must run before InitializePivotData, because that method passes
        /// ultraPivotGrid1 to InitializeAsync and it would still be null otherwise.
        /// </summary>
        public SampleForm()
        {
            _rand = new Random(DateTime.Now.Millisecond);

            InitializeComponent();
            var ds = this.InitializePivotData();            
            // Form setup that reads resources is deferred to Load rather than done in the
            // constructor.
            this.Load += new EventHandler(SampleForm_Load);

            ds.DataSourceError += new DataSourceErrorHandler(ds_DataSourceError);
            ds.InitializeAsyncCompleted += new InitializeAsyncCompletedHandler(ds_InitializeAsyncCompleted);

            // Grid and selector are bound to the same FlatDataSource instance, so fields moved in
            // the selector change what the grid shows.
            this.ultraPivotGrid1.DataSource = ds;
            this.olapDataSelector1.DataSource = ds;
            this.ultraPivotGrid1.RowHeaderLayout = RowHeaderLayout.Stairstep;
        }
        void SampleForm_Load(object sender, EventArgs e)
        {
            InitializeForm();
        }

        /// <summary>
        /// Chains the second asynchronous step: after initialization completes, the source is asked
        /// for its hierarchies for the grid. If the sender is not a FlatDataSource, nothing
        /// happens.
        /// </summary>
        void ds_InitializeAsyncCompleted(object sender, InitializeAsyncCompletedEventArgs e)
        {
            FlatDataSource ds = sender as FlatDataSource;
            if (ds != null)
            {
                ds.GetHierarchiesAsyncCompleted += new GetHierarchiesAsyncCompletedHandler(ds_GetHierarchiesAsyncCompleted);
                ds.GetHierarchiesAsync(this.ultraPivotGrid1);
            }
        }
        void ds_GetHierarchiesAsyncCompleted(object sender, GetHierarchiesAsyncCompletedEventArgs e)
        {
        }
        void ds_DataSourceError(object sender, DataSourceErrorEventArgs e)
        {
            var reason = e.Reason;
            // The exception message becomes the box text and the error reason becomes its caption.
            MessageBox.Show(e.Exception.Message, reason.ToString());
        }
        /// <summary>
        /// Reads the form caption, the sample description, both code-viewer paths and the title
        /// from resources, replacing the placeholder title set in the designer file.
        /// </summary>
        public void InitializeForm()
        {
            ultraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.Properties.Resources.SampleTitle;
            // Passes the two splitters to FormManager.LoadImagesFor; the last argument is null.
            FormManager.LoadImagesFor(this, SplitterTop, SplitterRight, null);
			sampleInfo.SampleDescription = Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
			sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;            
			sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.Properties.Resources.VB_CodeViewerFilePath;
			sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewerTitle;
        }
        /// <summary>
        /// Builds the rows, describes the starting layout by unique names (Nation and Date on rows,
        /// Sport on columns, Budget as the measure), and attaches the descriptor and aggregation
        /// handlers before the cube is generated and initialization starts. The returned source is
        /// already initializing when the constructor binds it.
        /// </summary>
        private FlatDataSource InitializePivotData()
        {
            var sportsData = this.InitSportsData();

            FlatDataSourceInitialSettings initialSettings = new FlatDataSourceInitialSettings()
            {
                Rows = "[SportsData].[Nation], [SportsData].[Date]",
                Columns = "[SportsData].[Sport]",
                Measures = "[Measures].[Budget]"
            };

            var ds = new FlatDataSource(sportsData, typeof(SportsData), initialSettings);
            ds.InitializeMeasureDescriptor += new InitializeMeasureDescriptorHandler(this.ds_InitializeMeasureDescriptor);
            ds.InitializeHierarchyDescriptor += new InitializeHierarchyDescriptorHandler(this.ds_InitializeHierarchyDescriptor);
            ds.AggregateMeasure += new AggregateMeasureHandler(this.ds_AggregateMeasure);                        
            
            var flatDataCubeGenerationParams = new CubeGenerationParameters();
            ds.GenerateCube(flatDataCubeGenerationParams);

            ds.InitializeAsync(this.ultraPivotGrid1);
            return ds;
        }

        private void ds_InitializeHierarchyDescriptor(object sender, InitializeHierarchyDescriptorEventArgs e)
        {

            LevelDescriptor levelDescriptor;
            // Only hierarchies with a level named "all" are changed; if TryGetItem finds none, the
            // hierarchy keeps its default captions.
            if (e.HierarchyDescriptor.LevelDescriptors.TryGetItem("all", out levelDescriptor))
            {
                string propName = e.HierarchyDescriptor.PropertyDescriptor.Name;
                // Only the Nation, City and Sport properties get a fixed caption for their total
                // member; Date, Budget and Players fall through unchanged.
                switch (propName)
                {
                    case "Nation":
                        // The provider ignores its item and returns the same text for every member
                        // of that level.
                        levelDescriptor.MemberProvider = item => "All Nations"; 
                        break;
                    case "City":
                        levelDescriptor.MemberProvider = item => "All Cities"; 
                        break;
                    case "Sport":
                        levelDescriptor.MemberProvider = item => "All Sports";
                        break;
                }
            }
        }
        /// <summary>
        /// Budget is not averaged per row: the handler sums Budget and sums Players over the items
        /// and divides the two. For example, rows (500, 10 players) and (300, 30 players) give 800
        /// / 40 = 20, where a row average would give 400. Other measures are left to the data
        /// source.
        /// </summary>
        private void ds_AggregateMeasure(object sender, AggregateMeasureEventArgs e)
        {
            if (e.MeasureDescriptor.Name == "Budget")
            {
                double sum = 0;
                double count = 0;
                foreach (var item in e.Items)
                {
                    var data = item as SportsData;
                    if (data != null)
                    {
                        sum += data.Budget;
                        // The divisor is the number of players; other items add to neither total.
                        count += data.Players;
                    }
                }
                // Both totals are doubles, so when count is zero (no SportsData items) the result
                // is NaN rather than an exception.
                e.Value = sum / count;
                // Setting Handled marks the value as supplied by this handler for this cell.
                e.Handled = true;
            }
        }

        /// <summary>
        /// Runs for each measure descriptor; only Budget is configured.
        /// </summary>
        void ds_InitializeMeasureDescriptor(object sender, InitializeMeasureDescriptorEventArgs e)
        {
            if (e.MeasureDescriptor.Name == "Budget")
            {
                // The "$#" format prints a dollar sign and the value rounded to whole units, with
                // no decimals and no grouping: 1234.6 becomes "$1235".
                e.MeasureDescriptor.DisplayFormat = "$#";
                // Average is set as the declared aggregation, while ds_AggregateMeasure computes
                // its own Budget value and marks it handled.
                e.MeasureDescriptor.Aggregation = MeasureAggregation.Average;
            }
        }

        /// <summary>
        /// Each of the DATA_COUNT rows gets a random sport, a random city with its nation, a
        /// budget, a player count and a date.
        /// </summary>
        private IEnumerable<SportsData> InitSportsData()
        {
            this.InitCities();
            this.InitSports();
            var results = new List<SportsData>();            

            for (var i = 0; i < DATA_COUNT; i++)
            {
                // Random.Next has an exclusive upper bound, so number is 1 to 9 and dates fall
                // from tomorrow to nine days ahead, giving at most nine Date members.
                var number = _rand.Next(1, 10);
                var date = DateTime.Today.AddDays(number);
                // A city is picked by list position, so cities listed more than once (Chennai
                // appears three times) are picked more often, and Nation always matches the chosen
                // city's entry.
                var city = _cities[_rand.Next(_cities.Count)];
                // Budget comes from integer division, because Next returns int and DATA_COUNT is
                // an int constant, before it is stored as a double. For example, 123456 / 100
                // gives 1234, so budgets range from 10 to 9999. Players ranges from 1 to 99.
                var data = new SportsData()
                {
                    Sport = _sports[_rand.Next(_sports.Count)],
                    Nation = city.Nation,
                    City = city.City,
                    Budget = _rand.Next(1000, 1000000) / DATA_COUNT,
                    Players = _rand.Next(1, DATA_COUNT),
                    Date = date
                };
                results.Add(data);
            }

            return results;
        }
        /// <summary>
        /// Builds the sport list only on first use, so repeated data generation reuses the same
        /// list.
        /// </summary>
        private void InitSports()
        {
            if (_sports != null)
                return;

            _sports = new List<string>()
            {
                "Soccer",
                "Soccer",
                "Bandy",
                "Baseball",
                "Billiards",
                "Boules",
                "Bowling",
                "Bridge",
                "Chess",
                "Cricket",
                "Dance",
                "Floorball",
                "Golf",
                "Karate",
                "Korfball",
                "Lifesaving",
                "Motorcycle Racing",
                "Mountaineering and Climbing",
                "Netball",
                "Orienteering",
                "Pelota Vasca",
                "Polo",
                "Powerboating",
                "Racquetball",
                "Roller Sports",
                "Rugby",
                "Softball",
                "Sport climbing",
                "Squash",
                "Sumo",
                "Surfing",
                "Tug of War",
                "Underwater Sports",
                "Water Ski",
                "Wushu"
            };
        }
        /// <summary>
        /// Builds the city list only on first use. Each entry pairs a city with its nation, and the
        /// same city name may appear under different nations, as with Newcastle.
        /// </summary>
        private void InitCities()
        {
            if (_cities != null)
                return;

            _cities = new List<CityData>()
            {
				#region Cities												
				new CityData(){ City = "Los Angeles", Nation = "United States" },
				new CityData(){ City = "San Diego", Nation = "United States" },
				new CityData(){ City = "San Francisco", Nation = "United States" },
				new CityData(){ City = "Detroit", Nation = "United States" },
				new CityData(){ City = "Miami", Nation = "United States" },
				new CityData(){ City = "Fort Lauderdale", Nation = "United States" },
				new CityData(){ City = "New York", Nation = "United States" },
				new CityData(){ City = "Pittsburgh", Nation = "United States" },
				new CityData(){ City = "Philadelphia", Nation = "United States" },
				new CityData(){ City = "Chicago", Nation = "United States" },
				new CityData(){ City = "Denver", Nation = "United States" },
				new CityData(){ City = "Minneapolis", Nation = "United States" },
				new CityData(){ City = "Kansas City", Nation = "United States" },
				new CityData(){ City = "Memphis", Nation = "United States" },
				new CityData(){ City = "New Orleans", Nation = "United States" },
				new CityData(){ City = "Dallas", Nation = "United States" },
				new CityData(){ City = "Houston", Nation = "United States" },
				new CityData(){ City = "Washington D.C.", Nation = "United States" },
				new CityData(){ City = "Seattle", Nation = "United States" },
				new CityData(){ City = "Portland", Nation = "United States" },
				new CityData(){ City = "Phoenix", Nation = "United States" },
				new CityData(){ City = "Tuscon", Nation = "United States" },
				new CityData(){ City = "Salt Lake City", Nation = "United States" },
				new CityData(){ City = "Boston", Nation = "United States" },
				new CityData(){ City = "Cheyenne", Nation = "United States" },
				new CityData(){ City = "Santa Fe", Nation = "United States" },
				new CityData(){ City = "Virginia Beach", Nation = "United States" },

				new CityData(){ City = "London", Nation = "United Kingdom" },
				new CityData(){ City = "Manchester", Nation = "United Kingdom" },
				new CityData(){ City = "Newcastle", Nation = "United Kingdom" },
				new CityData(){ City = "Belfast", Nation = "United Kingdom" },
				new CityData(){ City = "Cardiff", Nation = "United Kingdom" },
				new CityData(){ City = "Birmingham", Nation = "United Kingdom" },
				new CityData(){ City = "Glasgow", Nation = "United Kingdom" },

				new CityData(){ City = "Dublin", Nation = "Ireland" },
				new CityData(){ City = "Cork", Nation = "Ireland" },
				new CityData(){ City = "Galway", Nation = "Ireland" },

				new CityData(){ City = "Paris", Nation = "France" },

				new CityData(){ City = "Milan", Nation = "Italy" },
				new CityData(){ City = "Venice", Nation = "Italy" },

				new CityData(){ City = "Barcelona", Nation = "Spain" },
				new CityData(){ City = "Seville", Nation = "Spain" },
				new CityData(){ City = "Madrid", Nation = "Spain" },

				new CityData(){ City = "Berlin", Nation = "Germany" },
				new CityData(){ City = "Munich", Nation = "Germany" },
				new CityData(){ City = "Dusseldorf", Nation = "Germany" },
				new CityData(){ City = "Cologne", Nation = "Germany" },
				new CityData(){ City = "Frankfurt", Nation = "Germany" },

				new CityData(){ City = "Warsaw", Nation = "Poland" },

				new CityData(){ City = "Athens", Nation = "Greece" },

				new CityData(){ City = "Sophia", Nation = "Bulgaria" },

				new CityData(){ City = "Amsterdam", Nation = "Netherlands" },

				new CityData(){ City = "Bruges", Nation = "Belgium" },

				new CityData(){ City = "Lisbon", Nation = "Portugal" },

				new CityData(){ City = "Leningrad", Nation = "Russia" },
				new CityData(){ City = "Moscow", Nation = "Russia" },

				new CityData(){ City = "Tel Aviv", Nation = "Israel" },
				new CityData(){ City = "Jerusalem", Nation = "Israel" },
                
				new CityData(){ City = "Beijing", Nation = "China" },
				new CityData(){ City = "Shanghai", Nation = "China" },
				new CityData(){ City = "Hong Kong", Nation = "China" },
				new CityData(){ City = "Zhengzhou", Nation = "China" },

				new CityData(){ City = "Mumbai", Nation = "India" },
				new CityData(){ City = "Hyderabad", Nation = "India" },
				new CityData(){ City = "Ahmedabad", Nation = "India" },
				new CityData(){ City = "Chennai", Nation = "India" },
				new CityData(){ City = "Chennai", Nation = "India" },
				new CityData(){ City = "Chennai", Nation = "India" },
                
				new CityData(){ City = "Bangkok", Nation = "Thailand" },

				new CityData(){ City = "Phnom Penh", Nation = "Cambodia" },

				new CityData(){ City = "Ho Chi Minh City", Nation = "Vietnam" },

				new CityData(){ City = "Seoul", Nation = "South Korea" },
                
				new CityData(){ City = "Tokyo", Nation = "Japan" },
				new CityData(){ City = "Nagano", Nation = "Japan" },
				new CityData(){ City = "Osaka", Nation = "Japan" },
                
				new CityData(){ City = "Vancouver", Nation = "Canada" },
				new CityData(){ City = "Calgary", Nation = "Canada" },
				new CityData(){ City = "Montreal", Nation = "Canada" },
				new CityData(){ City = "Toronto", Nation = "Canada" },
                
				new CityData(){ City = "Mexicy City", Nation = "Mexico" },
                
				new CityData(){ City = "Rio de Janeiro", Nation = "Brazil" },                
                
				new CityData(){ City = "La Pz", Nation = "Bolivia" },

				new CityData(){ City = "Lima", Nation = "Peru" },
                
				new CityData(){ City = "Quito", Nation = "Ecuador" },
                
				new CityData(){ City = "Bogota", Nation = "Columbia" },
                
				new CityData(){ City = "Buenos Aires", Nation = "Argentina" },
                
				new CityData(){ City = "Havana", Nation = "Cuba" },
                
				new CityData(){ City = "Port au-Prince", Nation = "Haiti" },
                
				new CityData(){ City = "Managua", Nation = "Nicaragua" },
                
				new CityData(){ City = "Antigua", Nation = "Guatemala" },
                
				new CityData(){ City = "San Jose", Nation = "Costa Rica" },
                
				new CityData(){ City = "Reykjavik", Nation = "Iceland" },
                
				new CityData(){ City = "Oslo", Nation = "Norway" },
                
				new CityData(){ City = "Stockholm", Nation = "Sweden" },
                
				new CityData(){ City = "Helsinki", Nation = "Finland" },
                
				new CityData(){ City = "Tirana", Nation = "Albania" },
				
				new CityData(){ City = "El-Biar", Nation = "Algeria" },
				
				new CityData(){ City = "Budapest", Nation = "Hungary" },
				
				new CityData(){ City = "Salzburg", Nation = "Austria" },
                
				new CityData(){ City = "Sidney", Nation = "Australia" },
				new CityData(){ City = "Perth", Nation = "Australia" },
				new CityData(){ City = "Newcastle", Nation = "Australia" },
				
				new CityData(){ City = "Timbu", Nation = "Bhutan" },
				
				new CityData(){ City = "Fada", Nation = "Chad"},

				new CityData(){ City = "Bangui", Nation = "Central African Republic" },

				new CityData(){ City = "Ikelemba", Nation = "Congo" },

				new CityData(){ City = "Auckland", Nation = "New Zealand"},
				new CityData(){ City = "Christchurch", Nation = "New Zealand"},
				
				new CityData(){ City = "Durban", Nation = "South Africa"},
				new CityData(){ City = "Cape Town", Nation = "South Africa"},

				new CityData(){ City = "Cairo", Nation = "Egypt"},

				new CityData(){ City = "Amman", Nation = "Jordan"},

				new CityData(){ City = "Kingston", Nation = "Jamaica"}
                #endregion
            };
        }
    }

    /// <summary>
    /// Application entry point: applies the theme, sets up rendering, and runs the sample form.
    /// </summary>
    static class Program
    {
        /// <summary>
        /// Windows Forms requires the UI thread to be in a single-threaded apartment.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // The theme stream is loaded into the StyleManager before the form is created, so the
            // form is styled from the start. If GetTheme returns null, the default look is kept.
            // The using block disposes the stream after loading.
            using (var stream = ResourceManager.GetTheme("SampleBrowser.isl"))
            {
                if (stream != null)
                {
                    Infragistics.Win.AppStyling.StyleManager.Load(stream);
                }
            }
            // Both calls must happen before the first window is created, which is why they come
            // before the SampleForm constructor runs.
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);            
            Application.Run(new SampleForm());
        }
    }
}
