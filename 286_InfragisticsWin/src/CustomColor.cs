using System;
using System.Drawing;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Windows.Forms;
using System.Security.Permissions;

namespace Infragistics.Win
{
	#region CustomColor

	/// <summary>
	/// This is an object to describe custom colors. 
	/// </summary>
	[ TypeConverter( typeof( ExpandableObjectConverter ) ) ]
	public class CustomColor
    {
        #region Private Members
        private Color color = Color.Empty;
		/// <summary>
		/// -1 means no metafile color table entry; only the index constructors set another value.
		/// </summary>
		private int		index												= -1;
		#endregion private members
		
		#region Constructors/Destructors
		/// <summary>
		/// Constructor for a custom color.
		/// </summary>
		/// <param name="color">The color of the customcolor.</param>
		public CustomColor( Color color)
		{
			// Resets the index to -1 so a color-only entry never refers to a color table slot.
			this.index				= -1;
			this.color				= color;
		}

		/// <summary>
		/// Constructor for a custom color. Specifying an index sets up a GDI+ color table index.
		/// </summary>
		/// <param name="index">An index value to color table of a GDI+ Metafiile.</param>
		public CustomColor( int index ) 
		{ 
			this.index				= index;
			// FromArgb(255, 255, 255) sets alpha to 255, giving opaque white, which
			// ColorShouldSerialize treats as differing from the default.
			this.color				= Color.FromArgb( 255, 255, 255 );
		}

		/// <summary>
		/// Constructor for a custom color. Specifying a color and an index creates an object that can display as 
		/// the specified color and will apply a new color table entry to a metafile element that references 
		/// the index.
		/// </summary>
		/// <param name="index">An index value to color table of a GDI+ Metafiile.</param>
		/// <param name="color">The color of the customcolor.</param>
		public CustomColor( Color color, int index ) 
		{ 
			this.index				= index;
			this.color				= color;
		}
		#endregion constructors/destructors

		#region properties
		/// <summary>
		/// The color of the CustomColor as a Color object.
		/// </summary>
		public Color Color
		{
			get
			{
				return color;
			}
			set
			{
				color				= value;
			}
		}

		/// <summary>
		/// An index value to a GDI+ Metafile color table.
		/// </summary>
		internal int Index
		{
			get
			{
				return index;
			}
			set
			{
				index				=value;
			}
		}
		#endregion properties

		#region methods
		/// <summary>
		/// Use this method to reset the CustomColor. This method will cause the Color
		/// property to be the default color.
		/// </summary>
		internal void Reset()
		{
			// FromArgb(16777215) is 0x00FFFFFF, so alpha is 0: this is fully transparent white,
			// not the opaque white set by the index constructor.
			color					= Color.FromArgb( 16777215 );
		} 
		#endregion methods

		#region code serialization methods

		// These routines below are used to weave CustomColor types into the 
		// code serialization model. Visual designers don't need to Shoud/Reset
		// when the object is not included in any toolbars etc.
		//
		internal bool ColorShouldSerialize
		{
			get
			{
				// Compares against the transparent white set by Reset, so the opaque white from
				// the index constructor and Color.Empty both report true and are serialized.
				return Color != Color.FromArgb( 16777215 );
			}
		} 
		#endregion code serialization methods
	}
	#endregion CustomColor
}
