/*
 * Checks how a summary task's percent complete is derived from the tasks below it. With the
 * percent box on, Requirements averages to 72.5, so with Budget at 85 its other task is at 60.
 * Raising Meet Engineers by 50 lifts Mock Up by 25, half of that across its two tasks. It lifts
 * Visual Design by 16.66, which is 50 split across three tasks. Values are rounded to two
 * decimals, and clearing the box resets them to 0.
 */
using System.Reflection;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

public class SummaryPercentTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	[Fact]
	public void ASummaryTasksPercentComplete_IsItsTasksAverage()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			UltraCheckEditor percent = Field<UltraCheckEditor>(form, "chkPercentComplete");
			Task requirements = Field<Task>(form, "_requirementsTask"), visualDesign = Field<Task>(form, "_visualDesign"), mockUp = Field<Task>(form, "_mockUp");
			percent.Checked = true;
			Assert.Equal(72.5f, requirements.PercentComplete);
			Assert.Equal(11.67f, visualDesign.PercentComplete);
			Assert.Equal(0f, mockUp.PercentComplete);

			Field<Task>(form, "_meetEngineer").PercentComplete = 50;
			Assert.Equal(25f, mockUp.PercentComplete);
			Assert.Equal(28.33f, visualDesign.PercentComplete);

			percent.Checked = false;
			Assert.Equal(0f, requirements.PercentComplete);
		}
		finally
		{
			form.Close();
		}
	}
}
