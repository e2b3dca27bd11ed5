/*
 * Checks that, once the dependencies checkbox adds the task links, lengthening Budget to four days
 * pushes each later task. Assemble Team must then start where Budget ends, Mock Up where Assemble
 * Team ends, and Mock Up's first child where Mock Up starts.
 */
using System;
using System.Reflection;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

public class DependencyTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	[Fact]
	public void ALongerBudget_MovesTheTasksAfterItByTheirDependencies()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			Field<UltraCheckEditor>(form, "chkDependences").Checked = true;
			Task budget = Field<Task>(form, "_budgetTask"), team = Field<Task>(form, "_teamTask"), mockUp = Field<Task>(form, "_mockUp");
			budget.Duration = TimeSpan.FromDays(4);
			Assert.Equal(budget.EndDateTime, team.StartDateTime);
			Assert.Equal(team.EndDateTime, mockUp.StartDateTime);
			Assert.Equal(mockUp.StartDateTime, mockUp.Tasks[0].StartDateTime);
		}
		finally
		{
			form.Close();
		}
	}
}
