/*
 * Reads the string properties under the default culture, then again after setting the static
 * Culture to one without strings of its own.
 */
using System.Globalization;
using CaldaTor.ResourceStrings;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 261_CaldaTorResourceStrings: the strongly typed lookup of the embedded strings.
	public class ResourceStringsTests
	{
		[Fact]
		public void Properties_ReadTheirValuesFromTheEmbeddedResources()
		{
			Assert.Equal("Font", ResourceStrings.Lbl_Font);
			Assert.Equal("File Does Not Exists", ResourceStrings.Msg_FileDoesNotExists);
			Assert.NotNull(ResourceStrings.ProjectBudget);
		}

		[Fact]
		public void Culture_WithoutStringsOfItsOwnFallsBackToTheDefaults()
		{
			// Culture is static state shared with every other test, so the old value is saved here
			// and put back in finally even when an assert fails.
			CultureInfo previous = ResourceStrings.Culture;
			ResourceStrings.Culture = new CultureInfo("de-DE");
			try
			{
				Assert.Equal("Font", ResourceStrings.Lbl_Font);
			}
			finally
			{
				ResourceStrings.Culture = previous;
			}
		}
	}
}
