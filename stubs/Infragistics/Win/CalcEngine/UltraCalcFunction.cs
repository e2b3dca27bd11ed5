// Stand-in for the vendor control library (not its code): base of the calculation engine's functions.
namespace Infragistics.Win.CalcEngine
{
	public abstract class UltraCalcFunction
	{
		/// <summary>The category the function is listed under.</summary>
		public abstract string Category { get; }

		/// <summary>The name formulas call the function by.</summary>
		public virtual string Name
		{
			get { return this.GetType().Name; }
		}

		public virtual string Description
		{
			get { return string.Empty; }
		}

		public virtual string[] ArgList
		{
			get { return new string[0]; }
		}

		public virtual string[] ArgDescriptors
		{
			get { return new string[0]; }
		}

		public virtual int MinArgs
		{
			get { return 0; }
		}

		public virtual int MaxArgs
		{
			get { return int.MaxValue; }
		}

		public virtual bool IsAlwaysDirty
		{
			get { return false; }
		}

		/// <summary>Pops the arguments off the stack and gives the result.</summary>
		protected virtual UltraCalcValue Evaluate(UltraCalcNumberStack numberStack, int argumentCount)
		{
			return new UltraCalcValue(new UltraCalcErrorValue(UltraCalcErrorCode.Value));
		}

		/// <summary>Evaluates the function on the arguments at the top of the stack and pushes the result in their place.</summary>
		public void PerformEvaluation(UltraCalcNumberStack numberStack, int argumentCount)
		{
			if (argumentCount < this.MinArgs || argumentCount > this.MaxArgs)
			{
				for (int i = 0; i < argumentCount; i++)
					numberStack.Pop();
				numberStack.Push(new UltraCalcValue(new UltraCalcErrorValue(UltraCalcErrorCode.Value)));
				return;
			}
			numberStack.Push(this.Evaluate(numberStack, argumentCount));
		}
	}
}
