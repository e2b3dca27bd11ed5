/*
 * Tests the pivot-grid form's FlatDataSource. The handlers the form attaches to that source are
 * invoked by name through reflection with hand-made event arguments, so each one is checked
 * without the grid raising the event. Handle passes the form's current source as sender.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Olap;
using Infragistics.Olap.FlatData;
using Infragistics.Samples;
using Infragistics.Win.UltraWinPivotGrid;
using Infragistics.Win.UltraWinPivotGrid.DataSelector;
using Xunit;

public class SampleFormTests : IDisposable
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly SampleForm form = new SampleForm();

    public SampleFormTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
    }

    private UltraPivotGrid Grid { get { return (UltraPivotGrid)typeof(SampleForm).GetField("ultraPivotGrid1", Instance).GetValue(form); } }
    /// <summary>
    /// The grid's data source is expected to be the FlatDataSource the selector also uses.
    /// </summary>
    private FlatDataSource Source { get { return (FlatDataSource)Grid.DataSource; } }

    private void Handle(string handler, EventArgs e)
    {
        // Throws TargetInvocationException if the handler throws, and NullReferenceException if no
        // method has that name.
        typeof(SampleForm).GetMethod(handler, Instance).Invoke(form, new object[] { Source, e });
    }

    [Fact]
    public void New_BindsGridAndSelectorToOneSourceOfAHundredRecords()
    {
        OlapDataSelector selector = (OlapDataSelector)typeof(SampleForm).GetField("olapDataSelector1", Instance).GetValue(form);
        Assert.Same(Source, selector.DataSource);
        Assert.Equal(RowHeaderLayout.Stairstep, Grid.RowHeaderLayout);
        var records = Source.ItemsSource.Cast<SportsData>().ToList();
        Assert.Equal(100, records.Count);
        Assert.All(records, r =>
        {
            // The generated records stay within these ranges; their dates fall 1 to 9 days after
            // today.
            Assert.InRange(r.Budget, 10, 9999);
            Assert.InRange(r.Players, 1, 99);
            Assert.InRange((r.Date - DateTime.Today).Days, 1, 9);
        });
        Assert.Equal("[SportsData].[Sport]", Source.InitialSettings.Columns);
    }

    [Fact]
    public void BudgetMeasure_IsShownInDollars_AsAnAverage()
    {
        MeasureDescriptor budget = new MeasureDescriptor("Budget");
        Handle("ds_InitializeMeasureDescriptor", new InitializeMeasureDescriptorEventArgs(budget));
        Assert.Equal("$#", budget.DisplayFormat);
        Assert.Equal(MeasureAggregation.Average, budget.Aggregation);
    }

    [Fact]
    public void AllMembers_AreNamedForNationCityAndSport_NotForDate()
    {
        // Date has no name for its "all" member, so its expected value is null.
        foreach (string[] pair in new[] { new[] { "Nation", "All Nations" }, new[] { "City", "All Cities" }, new[] { "Sport", "All Sports" }, new[] { "Date", null } })
        {
            HierarchyDescriptor hierarchy = new HierarchyDescriptor(TypeDescriptor.GetProperties(typeof(SportsData))[pair[0]]);
            Handle("ds_InitializeHierarchyDescriptor", new InitializeHierarchyDescriptorEventArgs(hierarchy));
            var provider = hierarchy.LevelDescriptors["all"].MemberProvider;
            // The member provider is called with null; a missing provider is compared as null.
            Assert.Equal(pair[1], provider == null ? null : provider(null));
        }
    }

    [Fact]
    public void BudgetAggregation_IsTheMeanPerPlayer()
    {
        // Budgets 100 and 300 with 1 and 3 players: both 400 / 4 and the mean of 100/1 and 300/3
        // give 100, and the string in the list must not change that result.
        var e = new AggregateMeasureEventArgs(new MeasureDescriptor("Budget"), new object[] { new SportsData { Budget = 100, Players = 1 }, new SportsData { Budget = 300, Players = 3 }, "not a record" });
        Handle("ds_AggregateMeasure", e);
        Assert.True(e.Handled);
        Assert.Equal(100.0, (double)e.Value, 6);

        var other = new AggregateMeasureEventArgs(new MeasureDescriptor("Players"), new object[] { new SportsData() });
        Handle("ds_AggregateMeasure", other);
        // Measures other than Budget are left to the default aggregation.
        Assert.False(other.Handled);
    }
}
