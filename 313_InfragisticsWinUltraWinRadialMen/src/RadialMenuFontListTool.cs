using System;
using System.Runtime.Serialization;
using Infragistics.Shared;
using System.Diagnostics.CodeAnalysis;
using Infragistics.Shared.Serialization;
using System.Security.Permissions;
using System.ComponentModel;
using System.Windows.Forms;
using System.ComponentModel.Design;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;
using System.Windows.Forms.Design;
using System.Drawing.Design;

namespace Infragistics.Win.UltraWinRadialMenu
{
	/// <summary>
	/// List tool whose values are the installed font names; the list is built internally and can't
	/// be replaced or serialized.
	/// </summary>
	[Serializable]
	[TypeConverter(typeof(RadialMenuTool.RadialMenuToolTypeConverter))]
	public class RadialMenuFontListTool  : RadialMenuListTool, IValueListOwner
	{
        #region Constructor

        /// <summary>
        /// Initializes a new instance of the <see cref="RadialMenuFontListTool"/> class.
        /// </summary>
        public RadialMenuFontListTool( )
            : this( null )
        {
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="RadialMenuFontListTool"/> class.
        /// </summary>
        /// <param name="key">The key associated with the tool.</param>
        public RadialMenuFontListTool( string key )
            : base( key )
        {
        }

		/// <summary>
		/// Initializes a new instance of the <see cref="RadialMenuFontListTool"/> class with the serialized property values.
		/// </summary>
		/// <param name="info">A System.Runtime.Serialization.SerializationInfo object containing the serialized data for the tool.</param>
		/// <param name="context">A System.Runtime.Serialization.StreamingContext object containing the contextual information about the source or destination.</param>
		[SuppressMessage("Microsoft.Usage", "CA2236:CallBaseClassMethodsOnISerializableTypes",Justification="Constructor is only triggered on derived instance construction.")]
		protected RadialMenuFontListTool( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}


        #endregion // Constructor

        #region IValueListOwner Implementation

        /// <summary>
        /// Blocks ValueList assignment in the base class, including during deserialization.
        /// </summary>
        internal override bool CanSetValueList => false;

        internal override ValueList CreateInternalValueList( )
        {
            // The font names come from a FontNameEditor's list; its size settings match the base
            // list tool: 40-pixel rows and 5 visible rows, so at most 200 pixels.
            ValueList valueList = new FontNameEditor( ).ValueList as ValueList;
            valueList.ItemHeight = 40;
            valueList.MaxDropDownItems = 5;

            valueList.SubObjectPropChanged += this.SubObjectPropChangeHandler;

            UltraRadialMenu radialMenu = this.RadialMenu;
            // Appearances are set up only if the list has none and the tool already belongs to a
            // menu; otherwise InitializeRadialMenu sets them later.
            if ( null == valueList.Appearances && null != radialMenu )
                valueList.InitAppearances( radialMenu.Appearances );

            return valueList;
        }

		#endregion //IValueListOwner Implementation

		#region Base Class Overrides

		#region Dispose


		/// <summary>
		/// Releases any managed resources
		/// </summary>
		public override void Dispose( )
		{
            // Call the base and get out
            base.Dispose( );
		}

		#endregion Dispose
		#region ShouldSerializeValueList

		/// <summary>
		/// Always false, so GetObjectData and ShouldSerializeHelper never write the font list.
		/// </summary>
		internal override bool ShouldSerializeValueList( )
		{
            // Since the value list here doesn't have a meaningful value, we should never serialize it.
            return false;
		}

		#endregion //ShouldSerializeValueList

		#region ValueList

		/// <summary>
		/// Returns the value list for the tool. The font list cannot be replaced.
		/// </summary>
		[Browsable( false )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		public override ValueList ValueList
		{
			get
			{
				return base.ValueList;
			}
			set
			{
				// Any assigned value is ignored: the current list is passed back, and with
				// CanSetValueList false the base setter throws NotSupportedException.
				base.ValueList = this.ValueList;
			}
		}

		#endregion //ValueList


		#endregion Base Class Overrides
    }
}
