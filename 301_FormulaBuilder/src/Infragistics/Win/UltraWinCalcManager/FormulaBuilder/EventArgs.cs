using Infragistics.Win.CalcEngine; 
using Infragistics.Win.UltraWinCalcManager; 
using Infragistics.Shared; 
using System.ComponentModel; 

namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder 
{ 
    /// <summary> 
    ///  Provides information for the OperandInitializing and OperandReInitializing event of the Formula Builder. 
    /// </summary> 
    public class OperandInitializingEventArgs : CancelEventArgs 
    { 
        /// <summary>
        /// These fields are assigned only in the constructor and have no setters, so handlers can
        /// read the operand but not replace it. Cancel, inherited from CancelEventArgs, is the only
        /// writable state.
        /// </summary>
        private string					operandName; 
        private object					operandContext; 
        private IFormulaProvider	formulaProvider; 

        /// <summary> 
        /// Initializes a new instance of the OperandInitializingEventArgs class. 
        /// </summary> 
        /// <param name="operandName">Specifies the <see cref="UltraCalcReference.Name"/> of the <see cref="UltraCalcReference"/> associated with the operand initializing/re-initializing operation.</param> 
        /// <param name="operandContext">Specifies the Context of the <see cref="UltraCalcReference"/> associated with the operand initializing/re-initializing operation.</param> 
        /// <param name="formulaProvider">Specifies the <see cref="IFormulaProvider"/> instance associated with the operand initializing/re-initializing operation.</param> 
        public OperandInitializingEventArgs(	string					operandName, 
                                              object					operandContext,	 
                                              IFormulaProvider	formulaProvider) 
        { 
            // Arguments are stored as given with no null checks, so any of the properties may
            // return null.
            this.operandName		= operandName; 
            this.operandContext	= operandContext; 
            this.formulaProvider	= formulaProvider; 
        } 

        /// <summary> 
        /// Specifies the <see cref="UltraCalcReference.Name"/> of the <see cref="UltraCalcReference"/> associated with the operand initializing/re-initializing operation. 
        /// </summary> 
        public string OperandName 
        { 
            get{ return this.operandName; } 
        } 

        /// <summary> 
        /// Specifies the Context of the <see cref="UltraCalcReference"/> associated with the operand initializing/re-initializing operation. 
        /// </summary> 
        public object OperandContext 
        { 
            // The context is typed as object, so handlers must cast it to whatever type the
            // reference uses.
            get{ return this.operandContext; } 
        } 

        /// <summary> 
        /// Specifies the <see cref="IFormulaProvider"/> instance associated with the operand initializing/re-initializing operation. 
        /// </summary> 
        public IFormulaProvider FormulaProvider 
        { 
            get{ return this.formulaProvider; } 
        } 
    } 


    /// <summary> 
    /// Provides information for the FunctionInitializing and FunctionReInitializing event of the Formula Builder. 
    /// </summary> 
    public class FunctionInitializingEventArgs : CancelEventArgs 
    { 
        /// <summary>
        /// Like the operand arguments, these values are fixed at construction. A handler can only
        /// influence the operation through Cancel.
        /// </summary>
        private UltraCalcFunction	function; 
        private IFormulaProvider	formulaProvider; 

        /// <summary> 
        /// Initializes a new instance of the FunctionInitializingEventArgs class. 
        /// </summary> 
        /// <param name="function">Specifies the <see cref="UltraCalcFunction"/> associated with the function initializing/re-initializing operation.</param> 
        /// <param name="formulaProvider">Specifies the <see cref="IFormulaProvider"/> instance associated with the function initializing/re-initializing operation.</param> 
        public FunctionInitializingEventArgs(	UltraCalcFunction	function, 
                                               IFormulaProvider	formulaProvider) 
        { 
            // There is no validation here, so a null function or provider is passed through
            // unchanged to handlers.
            this.function			= function; 
            this.formulaProvider	= formulaProvider; 
        } 

        /// <summary> 
        /// Specifies the <see cref="UltraCalcFunction"/> associated with the function initializing/re-initializing operation. 
        /// </summary> 
        public UltraCalcFunction Function 
        { 
            get{ return this.function; } 
        } 

        /// <summary> 
        /// Specifies the <see cref="IFormulaProvider"/> instance associated with the function initializing/re-initializing operation. 
        /// </summary> 
        public IFormulaProvider FormulaProvider 
        { 
            get{ return this.formulaProvider; } 
        } 

    } 

} 
