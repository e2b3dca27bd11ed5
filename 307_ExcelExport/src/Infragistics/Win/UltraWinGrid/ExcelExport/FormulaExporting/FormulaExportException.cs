/*
 * Exception that carries a FormulaExportErrorType and the formula text that could not be exported,
 * alongside the message passed to the base Exception.
 */
using System;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	class FormulaExportException : Exception
	{
		private FormulaExportErrorType error;
		private string invalidFormula;

		public FormulaExportException( FormulaExportErrorType error, string errorText, string invalidFormula )
			: base( errorText )
		{
			this.error = error;
			this.invalidFormula = invalidFormula;
		}

		public FormulaExportErrorType Error
		{
			get
			{
				return this.error;
			}
		}

		/// <summary>
		/// Writable, so the formula text can be replaced after the exception is built.
		/// </summary>
		public string InvalidFormula
		{
			get
			{
				return this.invalidFormula;
			}
			set
			{
				this.invalidFormula = value;
			}
		}
	}
}
