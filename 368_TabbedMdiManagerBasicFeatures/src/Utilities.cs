/*
 * Static helpers that move values between enum properties and WinForms editors, and between
 * DefaultableBoolean and three-state CheckState.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabbedMdi;

namespace TabbedMdiManager_Basic_Features
{
	public class Utilities
	{
		#region Constructor

		/// <summary>
		/// The private constructor keeps the class from being instantiated; every method is static.
		/// </summary>
		private Utilities() { }
		
		#endregion //Constructor

		#region InitializeCombo

		public static void InitializeCombo( Enum enumValue, ComboBox combo  ) 
		{
			if ( combo == null )
				return;

			combo.Items.Clear();

			foreach ( object value in Enum.GetValues(enumValue.GetType()) )
				combo.Items.Add( value );

			// The items are the boxed values from Enum.GetValues, so this selects the entry equal
			// to enumValue. Setting it raises SelectedIndexChanged, which callers must be ready to
			// handle.
			combo.SelectedItem = enumValue;
		}

		#endregion //InitializeCombo

		#region GetCheckState

		public static CheckState GetCheckState( DefaultableBoolean value )
		{
			switch( value )
			{
				case DefaultableBoolean.True:

					return CheckState.Checked;

				case DefaultableBoolean.False:

					return CheckState.Unchecked;

				default:

					return CheckState.Indeterminate;
			}
		}

		#endregion //GetCheckState

		#region GetDefaultableBoolean

		/// <summary>
		/// Checked and Unchecked map back to True and False, and Indeterminate becomes Default, so
		/// a round trip through GetCheckState keeps all three states.
		/// </summary>
		public static DefaultableBoolean GetDefaultableBoolean( CheckState check )
		{
			switch( check )
			{
				case CheckState.Unchecked:

					return DefaultableBoolean.False;

				case CheckState.Checked:

					return DefaultableBoolean.True;

				default:

					return DefaultableBoolean.Default;
			}
		}

		#endregion //GetDefaultableBoolean

		#region ClearCombo

		public static void ClearCombo( ComboBox combo )
		{
			if ( combo == null )
				return;

			combo.Items.Clear();
			combo.SelectedIndex = -1;
			combo.Text = string.Empty;
		}

		#endregion //ClearCombo
	}
}
