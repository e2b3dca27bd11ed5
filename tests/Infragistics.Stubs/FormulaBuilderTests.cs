/*
 * Runs the filtering that formula builder handlers perform, directly on
 * OperandInitializingEventArgs and FunctionInitializingEventArgs, without a formula builder.
 * Operands of columns other than the summarized one get Cancel set, and so do functions in the
 * Logical category. Summary and Function are minimal implementations that supply only what those
 * handlers read.
 */
using Infragistics.Win.CalcEngine;
using Infragistics.Win.UltraWinCalcManager.FormulaBuilder;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 301_FormulaBuilder: the event args the formula builder hands to its OperandInitializing and
	// FunctionInitializing handlers, used the way the formula builder samples use them.
	public class FormulaBuilderTests
	{
		/// <summary>
		/// Carries the summarized column that the operand handler compares each operand context
		/// against.
		/// </summary>
		private class Summary : IFormulaProvider
		{
			public string Formula { get; set; }
			public object SummarizedColumn { get; set; }
		}

		/// <summary>
		/// Only Category is overridden, because that is the one member the function handler reads.
		/// </summary>
		private class Function : UltraCalcFunction
		{
			private readonly string category;
			public Function(string category) { this.category = category; }
			public override string Category { get { return this.category; } }
		}

		[Fact]
		public void OperandInitializing_HandlerCancelsOperandsOfOtherColumns()
		{
			Summary summary = new Summary { SummarizedColumn = "Column 1" };
			OperandInitializingEventArgs other = new OperandInitializingEventArgs("[Column 2]", "Column 2", summary);
			OperandInitializingEventArgs own = new OperandInitializingEventArgs("[Column 1]", "Column 1", summary);

			foreach (OperandInitializingEventArgs e in new[] { other, own })
			{
				Summary provider = e.FormulaProvider as Summary;
				// A provider of another type cancels nothing. For a Summary, object.Equals
				// compares the operand context with the summarized column by value, so the string
				// "Column 1" matches.
				if (provider != null && !Equals(e.OperandContext, provider.SummarizedColumn))
					e.Cancel = true;
			}

			Assert.True(other.Cancel);
			Assert.False(own.Cancel);
			Assert.Equal("[Column 1]", own.OperandName);
		}

		[Fact]
		public void FunctionInitializing_HandlerCancelsHiddenCategories()
		{
			FunctionInitializingEventArgs logical = new FunctionInitializingEventArgs(new Function("Logical"), new Summary());
			FunctionInitializingEventArgs math = new FunctionInitializingEventArgs(new Function("Math"), new Summary());

			foreach (FunctionInitializingEventArgs e in new[] { logical, math })
				e.Cancel = e.Function.Category == "Logical";

			Assert.True(logical.Cancel);
			Assert.False(math.Cancel);
		}
	}
}
