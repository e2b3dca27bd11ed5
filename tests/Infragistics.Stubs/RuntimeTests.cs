/*
 * Hosts a state editor filling a shown form, refreshes its resources, then reads the chunks of its
 * ChunkContainer in on-screen order to check the names and where the resources segment sits.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.AppStyling.Runtime;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 299_Runtime: the style editor's state editor.
	public class RuntimeTests
	{
		[Fact]
		public void StateEditor_LaysOutTheResourcesSegmentJustBeforeThePreview()
		{
			using (Form form = new Form())
			{
				StateEditor editor = new StateEditor { Dock = DockStyle.Fill };
				form.Controls.Add(editor);
				form.Show();
				editor.RefreshResources();

				// Sorting by Top gives the visual order, not the collection order, so index 5 is
				// the sixth chunk from the top.
				Control[] chunks = editor.ChunkContainer.Controls.Cast<Control>().OrderBy(c => c.Top).ToArray();

				Assert.Equal(new[] { "SegmentBackground", "SegmentBorder", "SegmentFont", "SegmentImage", "SegmentOther", "SegmentResources", "SegmentPreview" },
					chunks.Select(c => c.Name).ToArray());
				Assert.Same(editor.SegmentResources, chunks[5]);
				form.Close();
			}
		}
	}
}
