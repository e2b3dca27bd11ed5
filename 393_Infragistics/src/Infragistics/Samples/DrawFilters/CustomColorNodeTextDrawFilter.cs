/*
 * Draws each tree node's text as tokens split on the given separators, each token in its own
 * colour, in place of the default text drawing. GetPhasesToFilter asks only for the node text
 * element's foreground phase. DrawElement then measures and draws each token, moving the drawing
 * rectangle right by the running width.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;
using System.Drawing;
using Infragistics.Win.UltraWinTree;

namespace Infragistics.Samples.DrawFilters
{
	public class CustomColorNodeTextDrawFilter : Infragistics.Win.IUIElementDrawFilter 
	{
		private char[] separator;
		private Color[] colors;

		public  CustomColorNodeTextDrawFilter( char[] separator, params Color[] colors )
		{
			this.separator = separator;
			this.colors = colors;
		}

		DrawPhase Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter( ref UIElementDrawParams drawParams )
		{
			if( drawParams.Element is NodeTextUIElement)
			{
				// Only node text is filtered, in place of its default text drawing.
				return DrawPhase.BeforeDrawForeground;
			}

			return DrawPhase.None;
		}

		bool Infragistics.Win.IUIElementDrawFilter.DrawElement( DrawPhase drawPhase,
			ref UIElementDrawParams drawParams )
		{
			UltraTreeNode node = drawParams.Element.GetContext( typeof(UltraTreeNode),
				true ) as UltraTreeNode;

			if( null != node )
			{
				string[] tokens = node.Text.Split( separator );

				float spaceWidth = drawParams.Graphics.MeasureString( " ",
					drawParams.Font ).Width;

				string s;
				float width;
				float cumulativeWidth = 0.0f;
				RectangleF rectOrigin = drawParams.Element.RectInsideBorders;
				RectangleF drawRect = rectOrigin;

				for( int i = 0; i != tokens.Length; i++ )
				{
					s = tokens[ i ];

					width = drawParams.Graphics.MeasureString( s,
						drawParams.Font ).Width;

					cumulativeWidth += width;
					// The separator the split dropped is put back as one space width.
					cumulativeWidth += spaceWidth;

					// Token i uses colors[i], and tokens past the end of the list reuse the last
					// colour; with two colours and tokens "a", "b", "c", the "c" is drawn in the
					// second colour.
					using( SolidBrush brush = new SolidBrush( i < colors.Length ? colors[ i ] :
						colors[ colors.Length - 1 ] ) )
					{
						drawParams.Graphics.DrawString( s, drawParams.Font, brush, 
							drawRect );
					}

					// The next token starts at the origin plus all earlier widths and spaces;
					// widths 30 and 12 with a space width of 4 put the third token at Left + 50.
					drawRect = new RectangleF( rectOrigin.Left + cumulativeWidth, rectOrigin.Y,
						rectOrigin.Width - cumulativeWidth, rectOrigin.Height );
				}
			}

			// Returning true tells the control the foreground is already drawn, so its own text
			// drawing is skipped.
			return true;
		}
	}
}
