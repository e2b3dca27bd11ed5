/*
 * Checks that the data-binding sample's Form1 loads the patients tree, with address and stats
 * column sets, the animals tree in free-form view, and the physician and hospital drop-downs.
 * Controls are read from the form's private fields through reflection. Each test creates and shows
 * its own form and closes it in a finally block. The last test uses DataHelper on its own to read
 * one table from the data file.
 */
using System;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;
using UltraTree_DataBinding_CS;
using Xunit;

public class Form1Tests
{
    /// <summary>
    /// Reads a private instance field of Form1 by name. The "as" cast returns null if the field
    /// holds another type, and a missing field makes GetValue throw.
    /// </summary>
    static T F<T>(Form form, string name) where T : class
    {
        return typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form) as T;
    }

    /// <summary>
    /// GetText looks up the display text for a data value. The index starts at -1 and receives the
    /// row index found.
    /// </summary>
    static string Text(UltraDropDown dropDown, int value)
    {
        int index = -1;
        return dropDown.GetText(value, ref index);
    }

    [Fact]
    public void Load_ShowsThePatientsWithAddressAndStatsNodes()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var tree = F<UltraTree>(form, "treePatients");
            Assert.Equal(4, tree.Nodes.Count);
            var patient = tree.Nodes[0];
            Assert.Equal("Lee", patient.Cells["Last Name"].Value);
            // The first patient starts out expanded, so its address and stats children are already
            // there.
            Assert.True(patient.Expanded);
            var address = patient.Nodes[0];
            Assert.Equal("Springfield", address.Cells["City"].Value);
            // Child nodes use their own column sets, attached through the node Override rather
            // than the tree-wide settings.
            Assert.Same(tree.ColumnSettings.ColumnSets["Address"], address.Override.ColumnSet);
            var stats = patient.Nodes[1];
            Assert.Equal("A+", stats.Cells["Blood Type"].Value);
            // The stored Physician value is the ID 1. The Stats column set puts a drop-down on
            // that column to show a name for the ID.
            Assert.Equal(1, stats.Cells["Physician"].Value);
            var statsSet = tree.ColumnSettings.ColumnSets["Stats"];
            Assert.Same(F<UltraDropDown>(form, "uddPhysicians"), statsSet.Columns["Physician"].ValueList);
            Assert.Equal(Color.Chartreuse, statsSet.CellAppearance.BackColor);
            Assert.Equal(Color.Pink, tree.ColumnSettings.ColumnSets["Patients"].CellAppearance.BackColor);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Load_ShowsTheAnimalsWithAColumnSetOfEachAnimalsAttributes()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var tree = F<UltraTree>(form, "treeAnimals");
            Assert.Equal(Infragistics.Win.UltraWinTree.ViewStyle.FreeForm, tree.ViewStyle);
            Assert.Equal("Animals", tree.Nodes[0].Text);
            var categories = tree.Nodes[0].Nodes;
            Assert.Equal(3, categories.Count);
            Assert.Equal("Mammals", categories[0].Text);
            var dog = categories[0].Nodes[0];
            // Each animal gets its own column set, keyed by the animal's name, with that animal's
            // four attribute columns.
            Assert.Equal("Dog", dog.Override.ColumnSet.Key);
            Assert.Equal(4, dog.Override.ColumnSet.Columns.Count);
            Assert.Equal("Collie", dog.Cells["breed"].Value);
            Assert.True(categories[2].Expanded);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void PhysiciansDropDown_ShowsTheFullNameOfEachPhysician()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var physicians = F<UltraDropDown>(form, "uddPhysicians");
            Assert.Equal("FullName", physicians.DisplayMember);
            // The display text joins the first name, middle name and last name with spaces, so ID
            // 1 reads "Ian J Cole".
            Assert.Equal("Ian J Cole", Text(physicians, 1));
            // A missing middle name leaves two spaces.
            Assert.Equal("Tom  Hart", Text(physicians, 3));
            Assert.Equal("Valley Clinic", Text(F<UltraDropDown>(form, "uddHospitals"), 3));
        }
        finally { form.Close(); }
    }

    [Fact]
    public void DataHelper_ReadsATableOfTheDataFile()
    {
        var table = new DataHelper("UltraGrid.mdb").GetTable("HealthPlans");
        Assert.Equal("HealthPlans", table.TableName);
        Assert.Equal(3, table.Rows.Count);
        // The table is returned on its own, not inside a DataSet.
        Assert.Null(table.DataSet);
    }
}
