/*
 * Defines a licensed component that checks its license when it is constructed and exposes the
 * result through the licensed-component interface. Both constructors check the license and then
 * initialize, and the container overload also adds the instance to its container. The About
 * property always returns null.
 */
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.Shared;
namespace Infragistics.Diagnostics
{
#region DiagnosticsSupport

	[ToolboxItemFilter( "System.Windows.Forms" ), ToolboxItem( false ), LicenseProvider( typeof( UltraLicenseProvider ) ), UltraLicense( "DiagnosticsSupport" ), LocalizedDescription("LD_DiagnosticsSupport"), ToolboxBitmap( typeof( Infragistics.Diagnostics.DiagnosticsSupport ), "ToolboxBitmaps.CLR2.DiagnosticsSupport.png" ) ]

#pragma warning disable 1591
	public class DiagnosticsSupport : Infragistics.Win.UltraComponentBase,
										
										IUltraLicensedComponent
	{
		private System.ComponentModel.Container components;

		private UltraLicense _license = null;

		/// <summary>
		/// Chains to the parameterless constructor first, so licensing and initialization finish
		/// before the component is added; a null container is skipped.
		/// </summary>
		public DiagnosticsSupport( IContainer container ) : this( )
		{
			if ( null != container )
				container.Add( this );
		}

		public DiagnosticsSupport( )
		{
			
			try
			{
				// Only an UltraLicense result is kept, and any other type leaves the field null. A
				// missing file is swallowed, but a LicenseException from failed validation
				// propagates.
				_license = System.ComponentModel.LicenseManager.Validate( typeof( DiagnosticsSupport ), this ) as UltraLicense;
			}
			catch( System.IO.FileNotFoundException )
			{
			}

			// This call is required by the Windows.Forms Designer.
			this.InitializeComponent( );
		}

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent( )
		{
			this.components = new System.ComponentModel.Container( );
		}
		
		#region About

		/// <summary>
		/// displays the about box
		/// </summary>
		[Browsable( false )]
		[DesignOnly( true )]
		[Editor( typeof( AboutDialogEditor ), typeof( System.Drawing.Design.UITypeEditor ) )] 
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		[EditorBrowsable( EditorBrowsableState.Never )]
		[ParenthesizePropertyName( true )]
		[LocalizedDescription( "LD_DiagnosticsSupport_P_About" )]
		[LocalizedCategory("LC_Design")]
		public object About
		{
			get
			{
				return null;
			}
		}

		#endregion//About

		#region IUltraLicensedComponent Members

		/// <summary>
		/// The license is reachable only through the interface, and it is null when validation gave
		/// no UltraLicense or hit a missing file.
		/// </summary>
		UltraLicense IUltraLicensedComponent.License
		{
			get
			{
				return _license;
			}
		}

		#endregion
	}
#pragma warning restore 1591
#endregion // DiagnosticsSupport
}
