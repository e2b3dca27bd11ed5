#region Using directives

using System.ComponentModel;
using System.ComponentModel.Design;
using System.Security;
using System.Xml.Serialization;

using System.Runtime.Serialization;
using System.Security.Permissions;
using System.Runtime.CompilerServices;


using Infragistics.Win;
using Infragistics.Shared;
using Infragistics.Shared.Serialization; //Infragistics.Shared.dll

#endregion
namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Abstract base class for the UltraLiveTileView large template types.
	/// </summary>
	public abstract class LiveTileLargeTemplateContentBase : LiveTileLargeContentBase 
	{
		#region Constructor
		/// <summary>
		/// Constructor.
		/// </summary>
		public LiveTileLargeTemplateContentBase()
		: base()
		{ }

		/// <summary>
		/// Constructor.
		/// </summary>
		/// <param name="info"></param>
		/// <param name="context"></param>
		protected LiveTileLargeTemplateContentBase( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{ }
		#endregion Constructor

        #region Base Member Overrides

        /// <summary>
		/// Indicates whether the tile is based on a template, always returns <b>true</b> for LargeTemplateContent tiles.
		/// </summary>
		public override bool IsTemplate
		{
			// Every large template class derives from this base, so it always reports a template.
			get
			{
				return true;
			}
		}

		/// <summary>
		/// <b>Large</b> - the size of the tile's content.
		/// </summary>
		public override TileSize TileSize
		{
			get
			{
				// Fixed for all classes that derive from this base; derived classes do not choose
				// their size.
				return TileSize.Large;
			}
		}

        #endregion //Base Member Overrides

        #region Internal Members

        /// <summary>
        /// Each large template class supplies its own value; Windows81Name is derived from it.
        /// </summary>
        internal abstract Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge Template { get; }

		/// <summary>
		/// Gets the name of this template as defined by Microsoft Windows 8.1.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public string Windows81Name
		{
            // Derived from Template, so it is never stored and is hidden from the designer.
            get
            {
                return TileViewUtilities.GetWindowsName(this.Template);
            }
		}
 		#endregion //Internal
		
	}
}
