/*
 * Checks that summary tasks stretch to cover their children after edits, with the dependency links
 * turned on. Making Meet Engineers five days long must carry the ends of Mock Up and Visual Design
 * to its new end. Moving Budget two days later must move Requirements' start with it.
 * Requirements' end is then Assemble Team's end, as that task follows Budget.
 */
using System;
using System.Reflection;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

public class SummaryTaskTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	[Fact]
	public void SummaryTasks_SpanTheirChildTasks_AfterAChange()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			Field<UltraCheckEditor>(form, "chkDependences").Checked = true;
			Task requirements = Field<Task>(form, "_requirementsTask"), budget = Field<Task>(form, "_budgetTask"), team = Field<Task>(form, "_teamTask");
			Task visualDesign = Field<Task>(form, "_visualDesign"), mockUp = Field<Task>(form, "_mockUp"), meetEngineer = Field<Task>(form, "_meetEngineer");
			meetEngineer.Duration = TimeSpan.FromDays(5);
			budget.StartDateTime = budget.StartDateTime.AddDays(2);

			Assert.Equal(meetEngineer.EndDateTime, mockUp.EndDateTime);
			Assert.Equal(meetEngineer.EndDateTime, visualDesign.EndDateTime);
			Assert.Equal(budget.StartDateTime, requirements.StartDateTime);
			Assert.Equal(team.EndDateTime, requirements.EndDateTime);
		}
		finally
		{
			form.Close();
		}
	}
}
