#region Using directives
using System;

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
	/// Block and Text_01 (1 heading line of heading wrapping text, 6 lines of normal regular wrapping text, large block text and wide normal non-wrapping text).
	/// </summary>
	[Serializable]
	public class TileLargeBlockAndText01 : LiveTileLargeTemplateContentBase
	{
		#region Constructor and Dispose method

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeBlockAndText01" /> class.
		/// </summary>
		public TileLargeBlockAndText01()
		{ 
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="TileLargeBlockAndText01" /> class.
		/// </summary>
		/// <param name="info">The info.</param>
		/// <param name="context">The context.</param>
		/// <exception cref="System.ArgumentNullException">info is null</exception>
		protected TileLargeBlockAndText01( SerializationInfo info, StreamingContext context )
			: base( info, context )
		{
		}
		#endregion Constructor and Dispose method

		/// <summary>
		/// Returns <b>0</b>, the number of images in the template.
		/// </summary>
		protected internal override int ImageFieldCount
		{
			// No image fields, so this template does not implement the image set owner interface.
			get { return 0; }
		}

		/// <summary>
		/// Returns <b>9</b>, the number of text fields in the template.
		/// </summary>
		protected override int TextFieldCount
		{
			// 1 heading, 6 body lines, 1 block and 1 sub-block, which gives 9 in total.
			get { return 9; }
		}

		/// <summary>
		/// Override to create the text fields
		/// </summary>
		protected override LiveTileTemplateText CreateTextField( int index )
		{
			// Index order sets the property order: 0 heading, 1 to 6 body, 7 block, 8 sub-block.
			switch ( index )
			{
				case 0:
					// The heading is limited to 2 lines.
					return new LiveTileTemplateText( "TextHeading", TileTemplateTextSize.Heading, false, 2 );
					
				case 1:
				case 2:
				case 3:
				case 4:
				case 5:
				case 6:
					// The name comes from the index, so index 1 gives "TextBody1" up to index 6
					// giving "TextBody6".
					return new LiveTileTemplateText( String.Format( "TextBody{0}", index ), TileTemplateTextSize.Normal, false, 1 );
				
				case 7:
					// The block field's identifier is passed as "TextBlock".
					return new LiveTileTemplateText( "TextBlock", TileTemplateTextSize.Block, false, 1 );
				
				case 8:
					// The sub-block is the only field here created with the flag set to true.
					return new LiveTileTemplateText( "TextSubBlock", TileTemplateTextSize.Normal, true, 1 );

				default:
					// An index of 9 or more returns null.
					return null;
			}
		}

		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextHeading</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextHeading
		{
			// Index 0, the heading.
			get { return this.GetTextField(0); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody1</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody1
		{
			// Index 1 gives "TextBody1"; the body accessors map straight to indexes 1 to 6.
			get { return this.GetTextField(1); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody2</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody2
		{
			get { return this.GetTextField(2); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody3</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody3
		{
			get { return this.GetTextField(3); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody4</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody4
		{
			get { return this.GetTextField(4); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody5</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody5
		{
			get { return this.GetTextField(5); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBody6</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBody6
		{
			get { return this.GetTextField(6); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextBlock</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextBlock
		{
			// Index 7 is the block field; its identifier is the property name.
			get { return this.GetTextField(7); }
		}
		/// <summary>
		/// Corresponds to the &lt;<b>text</b>&gt; element with id "<b>TextSubBlock</b>".
		/// </summary>
		/// <remarks>
		///<para class="body">
		///In a control generator this element will be replaced with the current tile's text.
		///</para>
		/// </remarks>
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
		public LiveTileTemplateText TextSubBlock
		{
			// Index 8 is the last field, the sub-block.
			get { return this.GetTextField(8); }
		}

		/// <summary>
		/// Template kind reported for this content.
		/// </summary>
		internal override Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge Template
		{
			get { return Infragistics.Win.UltraWinLiveTileView.Internal.TileTemplateLarge.TileLargeBlockAndText01; }
		}

		#region ShouldSerialize/Reset

		/// <summary>
		/// Indicates whether TextHeading should be serialized.
		/// </summary>
		/// <returns>True if TextHeading should be serialized.</returns>
		protected bool ShouldSerializeTextHeading()
		{
			int index = 0;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody1 should be serialized.
		/// </summary>
		/// <returns>True if TextBody1 should be serialized.</returns>
		protected bool ShouldSerializeTextBody1()
		{
			int index = 1;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody2 should be serialized.
		/// </summary>
		/// <returns>True if TextBody2 should be serialized.</returns>
		protected bool ShouldSerializeTextBody2()
		{
			int index = 2;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody3 should be serialized.
		/// </summary>
		/// <returns>True if TextBody3 should be serialized.</returns>
		protected bool ShouldSerializeTextBody3()
		{
			int index = 3;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody4 should be serialized.
		/// </summary>
		/// <returns>True if TextBody4 should be serialized.</returns>
		protected bool ShouldSerializeTextBody4()
		{
			int index = 4;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody5 should be serialized.
		/// </summary>
		/// <returns>True if TextBody5 should be serialized.</returns>
		protected bool ShouldSerializeTextBody5()
		{
			int index = 5;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBody6 should be serialized.
		/// </summary>
		/// <returns>True if TextBody6 should be serialized.</returns>
		protected bool ShouldSerializeTextBody6()
		{
			int index = 6;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextBlock should be serialized.
		/// </summary>
		/// <returns>True if TextBlock should be serialized.</returns>
		protected bool ShouldSerializeTextBlock()
		{
			// Index 7 must match TextBlock's accessor.
			int index = 7;
			return this.ShouldSerializeTextField(index);
		}


		/// <summary>
		/// Indicates whether TextSubBlock should be serialized.
		/// </summary>
		/// <returns>True if TextSubBlock should be serialized.</returns>
		protected bool ShouldSerializeTextSubBlock()
		{
			// Index 8 must match TextSubBlock's accessor.
			int index = 8;
			return this.ShouldSerializeTextField(index);
		}
		/// <summary>
		/// Reset the TextHeading to it's default value.
		/// </summary>
		protected void ResetTextHeading()
		{
			int index = 0;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody1 to it's default value.
		/// </summary>
		protected void ResetTextBody1()
		{
			int index = 1;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody2 to it's default value.
		/// </summary>
		protected void ResetTextBody2()
		{
			int index = 2;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody3 to it's default value.
		/// </summary>
		protected void ResetTextBody3()
		{
			int index = 3;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody4 to it's default value.
		/// </summary>
		protected void ResetTextBody4()
		{
			int index = 4;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody5 to it's default value.
		/// </summary>
		protected void ResetTextBody5()
		{
			int index = 5;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBody6 to it's default value.
		/// </summary>
		protected void ResetTextBody6()
		{
			int index = 6;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextBlock to it's default value.
		/// </summary>
		protected void ResetTextBlock()
		{
			// Uses the same index as ShouldSerializeTextBlock.
			int index = 7;
			this.ResetTextField(index);
		}
		/// <summary>
		/// Reset the TextSubBlock to it's default value.
		/// </summary>
		protected void ResetTextSubBlock()
		{
			// Uses the same index as ShouldSerializeTextSubBlock.
			int index = 8;
			this.ResetTextField(index);
		}
		#endregion ShouldSerialize/Reset
	}
}
