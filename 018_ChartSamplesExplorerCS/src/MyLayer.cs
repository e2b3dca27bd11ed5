/*
 * Implements a custom chart layer: the chart core supplies its component, core, data, color model
 * and bounds through properties, then calls FillSceneGraph to add drawing primitives.
 * FillSceneGraph draws series only for line and scatter charts and always adds a two-entry legend
 * to the right of the grid area. The legend reads ChartCore and OuterBound, so both must be set
 * before the scene graph is filled.
 */
using System.Drawing;
using Infragistics.UltraChart.Core.Layers;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Shared;
using Infragistics.UltraChart.Data;

namespace ChartSamplesExplorerCS
{
    public partial class MyLayer : ILayer
    {
        private IChartComponent component;
        private ChartCore core;
        /// <summary>
        /// Exposed through the Grid property as an empty table; nothing in this class reads or
        /// fills it.
        /// </summary>
        private System.Collections.Hashtable theGrid = new System.Collections.Hashtable();
        private Infragistics.UltraChart.Core.ColorModel.IColorModel colorModel;		
        private IChartData data;
        private bool amVisible;
        protected System.Drawing.Rectangle outerBounds = new System.Drawing.Rectangle(0, 0, 0, 0);
        protected System.Drawing.Rectangle innerBounds = new System.Drawing.Rectangle(0, 0, 0, 0);

        public void FillSceneGraph(SceneGraph scene)
        {           
		    // Chart types other than line and scatter add no series primitives, only the legend.
		    switch (this.ChartComponent.ChartType)
			{
				case Infragistics.UltraChart.Shared.Styles.ChartType.LineChart :
					this.FillSceneGraphLine(scene);
					break;
				case Infragistics.UltraChart.Shared.Styles.ChartType.ScatterChart :
					this.FillSceneGraphScatter(scene);
					break;		
			}
		// Runs after the series switch, so the legend is added to the scene after any series
		// primitives.
		this.FillSceneGraphLegend(scene);
        }		

        public void FillSceneGraphLegend(SceneGraph scene)
	    {
		    int left, width, top, height;
		
		    // The legend starts 45 px right of the grid layer and stops 5 px short of the border
		    // layer's outer width, e.g. grid right 500 and border width 700 give left 545 and
		    // width 150.
		    left = 45 + this.ChartCore.GridLayerBounds.Right ;
		    width = ((Infragistics.UltraChart.Core.Layers.Layer)this.ChartCore.GetBorderLayer()).OuterBound.Width- left - 5;
		    top = 20;
		    // With top at 20 this leaves a 20 px margin above and below the legend inside this
		    // layer's bounds.
		    height = this.OuterBound.Height- top * 2;

		    System.Drawing.Rectangle rect = new Rectangle( left, top, width, height );		

		    GraphicsContext legendBorder = new GraphicsContext();
		    // Clipping is reset and the context is added before the legend box, so the legend
		    // primitives that follow are drawn under an unclipped context.
		    legendBorder.ResetClip();

		    scene.Add( legendBorder );

		    Box legendBox = new Box( rect, new Infragistics.UltraChart.Shared.Styles.LineStyle() );
		    PaintElement pe = new PaintElement();
		    pe.ElementType = PaintElementType.Gradient;
		    pe.Fill = Color.White;
		    pe.FillStopColor = Color.Silver;
		    pe.FillOpacity = 255;
		    pe.FillStopOpacity = 255;
		    pe.FillGradientStyle = GradientStyle.BackwardDiagonal;
		    legendBox.PE = pe;

		    scene.Add( legendBox );

		    // Keeps the default paint element from the Box constructor and only changes its fill
		    // colour, whereas the second swatch replaces its paint element.
		    Box fillBox1 = new Box( new Point( rect.X + 10, rect.Y + 10 ), 20, 20, new Infragistics.UltraChart.Shared.Styles.LineStyle() );
		    fillBox1.PE.Fill = Color.Blue;
		    scene.Add( fillBox1 );

		    // The label is 25 px right of the 20 px swatch, and its Y of rect.Y + 20 sits level
		    // with the swatch's middle.
		    Text plotsOn1stYAxisText = new Text ( new Point( rect.X + 35, rect.Y + 20 ), Properties.Resources.PlottedOnYAxis );
		    plotsOn1stYAxisText.labelStyle.Font = new Font( "Arial", 11);
		    plotsOn1stYAxisText.labelStyle.FontColor = Color.Blue;
		    scene.Add( plotsOn1stYAxisText );

		    // The second entry is 25 px below the first, matching the spacing of its label (rect.Y
		    // + 45 against rect.Y + 20).
		    Box fillBox2 = new Box( new Point( rect.X + 10, rect.Y + 35 ), 20, 20, new Infragistics.UltraChart.Shared.Styles.LineStyle() );
		    fillBox2.PE = new PaintElement();
		    fillBox2.PE.ElementType = PaintElementType.Hatch;
		    fillBox2.PE.Fill = Color.Red;
		    fillBox2.PE.FillStopColor = Color.Transparent;
		    fillBox2.PE.Hatch = FillHatchStyle.LargeCheckerBoard;
		    scene.Add( fillBox2 );

		    Text plotsOn2ndYAxisText = new Text ( new Point( rect.X + 35, rect.Y + 45 ), Properties.Resources.PlottedOnY2Axis );
		    plotsOn2ndYAxisText.labelStyle.Font = new Font( "Arial", 11);
		    plotsOn2ndYAxisText.labelStyle.FontColor = Color.Red;
		    scene.Add( plotsOn2ndYAxisText );
	    }

		public Infragistics.UltraChart.Core.ColorModel.IColorModel ChartColorModel
		{
			get
			{
				return this.colorModel;
			}
			set
			{
				this.colorModel = value;
			}
		}		

        public System.Drawing.Rectangle GetInnerBounds()
        {
            return this.innerBounds;
        }

        public IChartComponent ChartComponent
        {
            get
            {
                return this.component;
            }
            set
            {
                this.component = value;
            }
        }

        public System.Drawing.Rectangle OuterBound
        {
            get
            {
                // Returns innerBounds, which CalculateInnerBounds sets to a copy of outerBounds
                // whenever this setter runs.
                return this.innerBounds;
            }
            set
            {
                this.outerBounds = value;
                // Must follow the assignment so the inner rectangle copies the new outer bounds.
                this.CalculateInnerBounds();
            }
        }

		public bool Visible
		{
			get
			{
				return this.amVisible;
			}
			set
			{
				this.amVisible = value;
			}
		}

        public IChartData ChartData
        {
            get
            {
                return this.data;
            }
            set
            {
                this.data = value;
            }
        }

        public ChartCore ChartCore
        {
            get
            {
                return this.core;
            }
            set
            {
                this.core = value;
            }
        }

        public string GetDataInvalidMessage()
        {
            // Returns the same fixed text whatever the chart data holds.
            return "My Layer";
        }

        protected void CalculateInnerBounds()
        {
            this.innerBounds = new Rectangle(this.outerBounds.X, this.outerBounds.Y, this.outerBounds.Width, this.outerBounds.Height);
        }

	    private string layerName = string.Empty;
	    public string LayerID
	    {
		    get
		    {
			    return this.layerName;
		    }
		    set
		    {
			    this.layerName = value;
		    }
	    }

	public System.Collections.Hashtable Grid 
	{
		get
		{
			return theGrid;
		}
		set
		{
			// Replaces the whole table, and a null value is stored as given.
			this.theGrid = value;
		}
	}

    }
}
