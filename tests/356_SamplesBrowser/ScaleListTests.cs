/*
 * Opens the browser's main form over the shared sample tree and checks through private fields that
 * the scale combo lists the four resolution scales once each, in order. It also checks that
 * choosing one sets the live tile view's scale.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinLiveTileView;
using Xunit;

namespace SamplesBrowser.Tests
{
	[Collection("SampleTree")]
	public class ScaleListTests
	{
		/// <summary>
		/// Taking the fixture puts this class in the collection, so the tree and registry key exist
		/// before frmMain is created.
		/// </summary>
		public ScaleListTests(SampleTree tree)
		{
		}

		/// <summary>
		/// Reads a non-public instance field by name through reflection and casts it to T.
		/// </summary>
		private static T Get<T>(object owner, string field)
		{
			return (T)owner.GetType().GetField(field, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
		}

		[Fact]
		public void ScaleComboListsEachScaleOnceAndSetsIt()
		{
			using (frmMain form = new frmMain())
			{
				form.Show();
				// Pumps pending window messages so the form's load work runs before the combo is
				// read.
				Application.DoEvents();
				ComboBox combo = Get<ComboBox>(form, "comboBox1");

				Assert.Equal(new[] { "Scale80Percent", "Scale100Percent", "Scale140Percent", "Scale180Percent" },
					combo.Items.Cast<object>().Select(item => item.ToString()));
				// Index 3 is the last entry, "Scale180Percent", so the tile view should switch to
				// 180 percent.
				combo.SelectedIndex = 3;
				Assert.Equal(ResolutionScale.Scale180Percent, Get<UltraLiveTileView>(form, "lvtMain").ResolutionScale);
			}
		}
	}
}
