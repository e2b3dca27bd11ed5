/*
 * Shows a radial gauge with three colored ranges, plus five integer editors that edit whichever
 * range is chosen in a drop-down. InitializeComponent builds one gauge with one scale, adds the
 * green, orange and red ranges in that order, and wires the picker and editors to the handlers.
 * The picker's index selects the range by its position in Scales[0].Ranges. Choosing a range
 * copies its values into the editors while NoUpdate is set. Any later editor change writes all
 * five values back to that range.
 */
#region Using directives

using System;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGauge;
using Infragistics.UltraGauge.Resources;
using Infragistics.Win;
using System.Drawing;
using System.Windows.Forms;
using System.Collections.Generic;

#endregion // Using directives

namespace WinGaugeSamplesExplorerCS.Samples.Radial
{
	/// <summary>
	/// This sample illustrates how to add color Ranges onto a RadialGaugeScale.
	/// </summary>
	public class RadialRanges : System.Windows.Forms.Form
	{
		#region Private Members

		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
		private UltraComboEditor rangePicker;
		private Panel panel1;
		private UltraNumericEditor startValueEditor;
		private UltraLabel ultraLabel2;
		private Panel panel2;
		private UltraNumericEditor endValueEditor;
		private UltraLabel ultraLabel3;
		private Panel panel3;
		private UltraNumericEditor innerExtentStartEditor;
		private UltraLabel ultraLabel4;
		private Panel panel4;
		private UltraNumericEditor innerExtentEndEditor;
		private UltraLabel ultraLabel5;
		private Panel panel5;
		private UltraNumericEditor outerExtentEditor;
		private Infragistics.Win.Misc.UltraLabel ultraLabel6;
		private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;

		#endregion // Private Members	
	
		#region Constructor

		/// <summary>
        /// Initializes a new instance of the RadialRanges class.
		/// </summary>
		public RadialRanges()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		#endregion // Constructor	

		#region Non-Public Methods

		#region InitializeComponent

		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RadialRanges));
            this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
            Infragistics.UltraGauge.Resources.RadialGauge radialGauge1 = new Infragistics.UltraGauge.Resources.RadialGauge();
            Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement1 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeScale radialGaugeScale1 = new Infragistics.UltraGauge.Resources.RadialGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis1 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement2 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeNeedle radialGaugeNeedle1 = new Infragistics.UltraGauge.Resources.RadialGaugeNeedle();
            Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement2 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement3 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SimpleGradientBrushElement simpleGradientBrushElement1 = new Infragistics.UltraGauge.Resources.SimpleGradientBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeRange radialGaugeRange1 = new Infragistics.UltraGauge.Resources.RadialGaugeRange();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement4 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.StrokeElement strokeElement1 = new Infragistics.UltraGauge.Resources.StrokeElement();
            Infragistics.UltraGauge.Resources.RadialGaugeRange radialGaugeRange2 = new Infragistics.UltraGauge.Resources.RadialGaugeRange();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement5 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.StrokeElement strokeElement2 = new Infragistics.UltraGauge.Resources.StrokeElement();
            Infragistics.UltraGauge.Resources.RadialGaugeRange radialGaugeRange3 = new Infragistics.UltraGauge.Resources.RadialGaugeRange();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement6 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.StrokeElement strokeElement3 = new Infragistics.UltraGauge.Resources.StrokeElement();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.rangePicker = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.panel1 = new Panel();
            this.startValueEditor = new UltraNumericEditor();
            this.ultraLabel2 = new UltraLabel();
            this.panel2 = new Panel();
            this.endValueEditor = new UltraNumericEditor();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.panel3 = new Panel();
            this.innerExtentStartEditor = new UltraNumericEditor();
            this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
            this.panel4 = new Panel();
            this.innerExtentEndEditor = new UltraNumericEditor();
            this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
            this.panel5 = new Panel();
            this.outerExtentEditor = new UltraNumericEditor();
            this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            ((System.ComponentModel.ISupportInitialize)(this.rangePicker)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.startValueEditor)).BeginInit();
            this.panel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.endValueEditor)).BeginInit();
            this.panel3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.innerExtentStartEditor)).BeginInit();
            this.panel4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.innerExtentEndEditor)).BeginInit();
            this.panel5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.outerExtentEditor)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraGauge1
            // 
            resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
            // 
            // radialGradientBrushElement1
            // 
            radialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke;
            ((Infragistics.UltraGauge.Resources.RadialGradientBrushElementBase)(radialGradientBrushElement1)).CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.CenterPoint")));
            ((Infragistics.UltraGauge.Resources.RadialGradientBrushElementBase)(radialGradientBrushElement1)).FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.FocusScales")));
            radialGradientBrushElement1.SurroundColor = System.Drawing.Color.LightSlateGray;
            radialGauge1.Dial.BrushElements.Add(radialGradientBrushElement1);
            radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black;
            ((Infragistics.UltraGauge.Resources.GaugeScale)(radialGaugeScale1)).Axes.Add(numericAxis1);
            radialGaugeScale1.EndAngle = 450;
            solidFillBrushElement1.Color = System.Drawing.Color.White;
            ((Infragistics.UltraGauge.Resources.LabelAppearance)(radialGaugeScale1.Labels)).BrushElements.Add(solidFillBrushElement1);
            ((Infragistics.UltraGauge.Resources.LabelAppearance)(radialGaugeScale1.Labels)).Font = new System.Drawing.Font("Arial", 40F);
            ((Infragistics.UltraGauge.Resources.GaugeScaleLabelsAppearance)(radialGaugeScale1.Labels)).PreTerminal = 1;
            solidFillBrushElement2.Color = System.Drawing.Color.Black;
            radialGaugeScale1.Labels.Shadow.BrushElements.Add(solidFillBrushElement2);
            radialGaugeScale1.Labels.Shadow.Depth = 1;
            radialGaugeScale1.Labels.SpanMaximum = 20;
            ((Infragistics.UltraGauge.Resources.RadialGradientBrushElementBase)(radialGradientBrushElement2)).CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.CenterPoint")));
            ((Infragistics.UltraGauge.Resources.RadialGradientBrushElementBase)(radialGradientBrushElement2)).FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.FocusScales")));
            radialGaugeNeedle1.Anchor.BrushElements.Add(radialGradientBrushElement2);
            radialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue;
            radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement3);
            simpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            simpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal;
            simpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(0)))));
            ((Infragistics.UltraGauge.Resources.GaugeMarker)(radialGaugeNeedle1)).BrushElements.Add(simpleGradientBrushElement1);
            radialGaugeNeedle1.MidWidth = 15;
            ((Infragistics.UltraGauge.Resources.GaugeMarker)(radialGaugeNeedle1)).StrokeElement.Color = System.Drawing.Color.Black;
            ((Infragistics.UltraGauge.Resources.GaugeMarker)(radialGaugeNeedle1)).Value = 2.3;
            radialGaugeScale1.Markers.Add(radialGaugeNeedle1);
            solidFillBrushElement4.Color = System.Drawing.Color.Green;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange1)).BrushElements.Add(solidFillBrushElement4);
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange1)).EndValue = 7;
            radialGaugeRange1.InnerExtentStart = 90;
            ((Infragistics.UltraGauge.Resources.GaugeCollectionObject)(radialGaugeRange1)).Key = "green";
            radialGaugeRange1.OuterExtent = 90;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange1)).StartValue = 0;
            strokeElement1.Color = System.Drawing.Color.Black;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange1)).StrokeElement = strokeElement1;
            solidFillBrushElement5.Color = System.Drawing.Color.Orange;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange2)).BrushElements.Add(solidFillBrushElement5);
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange2)).EndValue = 9;
            radialGaugeRange2.InnerExtentEnd = 60;
            ((Infragistics.UltraGauge.Resources.GaugeCollectionObject)(radialGaugeRange2)).Key = "orange";
            radialGaugeRange2.OuterExtent = 90;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange2)).StartValue = 7;
            strokeElement2.Color = System.Drawing.Color.Black;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange2)).StrokeElement = strokeElement2;
            solidFillBrushElement6.Color = System.Drawing.Color.Red;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange3)).BrushElements.Add(solidFillBrushElement6);
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange3)).EndValue = 10;
            radialGaugeRange3.InnerExtentEnd = 50;
            radialGaugeRange3.InnerExtentStart = 60;
            ((Infragistics.UltraGauge.Resources.GaugeCollectionObject)(radialGaugeRange3)).Key = "red";
            radialGaugeRange3.OuterExtent = 90;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange3)).StartValue = 9;
            strokeElement3.Color = System.Drawing.Color.Black;
            ((Infragistics.UltraGauge.Resources.GaugeRange)(radialGaugeRange3)).StrokeElement = strokeElement3;
            radialGaugeScale1.Ranges.Add(radialGaugeRange1);
            radialGaugeScale1.Ranges.Add(radialGaugeRange2);
            radialGaugeScale1.Ranges.Add(radialGaugeRange3);
            radialGaugeScale1.StartAngle = 90;
            radialGauge1.Scales.Add(radialGaugeScale1);
            this.ultraGauge1.Gauges.Add(radialGauge1);
            this.ultraGauge1.Name = "ultraGauge1";
            // 
            // ultraLabel1
            // 
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // rangePicker
            // 
            resources.ApplyResources(this.rangePicker, "rangePicker");
            this.rangePicker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            valueListItem1.DataValue = "ValueListItem0";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "ValueListItem1";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            valueListItem3.DataValue = "ValueListItem2";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            this.rangePicker.Items.AddRange(new ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3});
            this.rangePicker.Name = "rangePicker";
            this.rangePicker.SelectionChanged += new System.EventHandler(this.rangePicker_SelectionChanged);
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.startValueEditor);
            this.panel1.Controls.Add(this.ultraLabel2);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // startValueEditor
            // 
            resources.ApplyResources(this.startValueEditor, "startValueEditor");
            this.startValueEditor.MaxValue = 10;
            this.startValueEditor.MinValue = 0;
            this.startValueEditor.Name = "startValueEditor";
            this.startValueEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer;
            this.startValueEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;
            this.startValueEditor.ValueChanged += new System.EventHandler(this.editors_ValueChanged);
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.endValueEditor);
            this.panel2.Controls.Add(this.ultraLabel3);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Name = "panel2";
            // 
            // endValueEditor
            // 
            resources.ApplyResources(this.endValueEditor, "endValueEditor");
            this.endValueEditor.MaxValue = 10;
            this.endValueEditor.MinValue = 0;
            this.endValueEditor.Name = "endValueEditor";
            this.endValueEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer;
            this.endValueEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;
            this.endValueEditor.ValueChanged += new System.EventHandler(this.editors_ValueChanged);
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            this.ultraLabel3.Name = "ultraLabel3";
            // 
            // panel3
            // 
            this.panel3.Controls.Add(this.innerExtentStartEditor);
            this.panel3.Controls.Add(this.ultraLabel4);
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            // 
            // innerExtentStartEditor
            // 
            resources.ApplyResources(this.innerExtentStartEditor, "innerExtentStartEditor");
            this.innerExtentStartEditor.MaxValue = 100;
            this.innerExtentStartEditor.MinValue = 0;
            this.innerExtentStartEditor.Name = "innerExtentStartEditor";
            this.innerExtentStartEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer;
            this.innerExtentStartEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;
            this.innerExtentStartEditor.ValueChanged += new System.EventHandler(this.editors_ValueChanged);
            // 
            // ultraLabel4
            // 
            resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
            this.ultraLabel4.Name = "ultraLabel4";
            // 
            // panel4
            // 
            this.panel4.Controls.Add(this.innerExtentEndEditor);
            this.panel4.Controls.Add(this.ultraLabel5);
            resources.ApplyResources(this.panel4, "panel4");
            this.panel4.Name = "panel4";
            // 
            // innerExtentEndEditor
            // 
            resources.ApplyResources(this.innerExtentEndEditor, "innerExtentEndEditor");
            this.innerExtentEndEditor.MaxValue = 100;
            this.innerExtentEndEditor.MinValue = 0;
            this.innerExtentEndEditor.Name = "innerExtentEndEditor";
            this.innerExtentEndEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer;
            this.innerExtentEndEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;
            this.innerExtentEndEditor.ValueChanged += new System.EventHandler(this.editors_ValueChanged);
            // 
            // ultraLabel5
            // 
            resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
            this.ultraLabel5.Name = "ultraLabel5";
            // 
            // panel5
            // 
            this.panel5.Controls.Add(this.outerExtentEditor);
            this.panel5.Controls.Add(this.ultraLabel6);
            resources.ApplyResources(this.panel5, "panel5");
            this.panel5.Name = "panel5";
            // 
            // outerExtentEditor
            // 
            resources.ApplyResources(this.outerExtentEditor, "outerExtentEditor");
            this.outerExtentEditor.MaxValue = 100;
            this.outerExtentEditor.MinValue = 0;
            this.outerExtentEditor.Name = "outerExtentEditor";
            this.outerExtentEditor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer;
            this.outerExtentEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;
            this.outerExtentEditor.ValueChanged += new System.EventHandler(this.editors_ValueChanged);
            // 
            // ultraLabel6
            // 
            resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
            this.ultraLabel6.Name = "ultraLabel6";
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraGauge1);
            this.Controls.Add(this.rangePicker);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.ultraLabel1);
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel4);
            this.Controls.Add(this.panel5);
            this.Name = "RadialRanges";
            this.Load += new System.EventHandler(this.RadialRanges_Load);
            ((System.ComponentModel.ISupportInitialize)(this.rangePicker)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.startValueEditor)).EndInit();
            this.panel2.ResumeLayout(false);
            this.panel2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.endValueEditor)).EndInit();
            this.panel3.ResumeLayout(false);
            this.panel3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.innerExtentStartEditor)).EndInit();
            this.panel4.ResumeLayout(false);
            this.panel4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.innerExtentEndEditor)).EndInit();
            this.panel5.ResumeLayout(false);
            this.panel5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.outerExtentEditor)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

		}
		#endregion //InitializeComponent

		#region RadialRanges_Load

		private void RadialRanges_Load( object sender, EventArgs e )
		{
			// Setting the index raises SelectionChanged, so the editors are filled from the first
			// range when the form loads.
			rangePicker.SelectedIndex = 0;
		}
		#endregion //RadialRanges_Load
		
		#region rangePicker_SelectionChanged
		
		private void rangePicker_SelectionChanged(object sender, System.EventArgs e)
		{
			// The three picker items line up by position with the three ranges added in
			// InitializeComponent.
			RadialGaugeRange range = ((RadialGauge)ultraGauge1.Gauges[0])
				.Scales[0].Ranges[rangePicker.SelectedIndex];

			// Each assignment below raises ValueChanged, and without the flag the first one would
			// write the other editors' stale values onto the newly chosen range.
			this.NoUpdate = true;
			this.startValueEditor.Value = range.StartValue;
			this.endValueEditor.Value = range.EndValue;
			this.innerExtentStartEditor.Value = range.InnerExtentStart;
			this.innerExtentEndEditor.Value = range.InnerExtentEnd;
			this.outerExtentEditor.Value = range.OuterExtent;
			this.NoUpdate = false;
		}
		#endregion //rangePicker_SelectionChanged

		#endregion Non-Public Methods

		#region Non-Public Properties

		#region NoUpdate
		/// <summary>
		/// True only while rangePicker_SelectionChanged fills the editors.
		/// </summary>
		private bool _NoUpdate;

		private bool NoUpdate 
		{
			get
			{
				return _NoUpdate;
			}
			set
			{
				_NoUpdate = value;
			}
		}
		#endregion NoUpdate

		#endregion Non-Public Properties

		#region Event Handlers

		/// <summary>
		/// Shared by all five editors, so it writes every editor's value back, not just the
		/// sender's.
		/// </summary>
		private void editors_ValueChanged(object sender, EventArgs e)
		{
			if (!NoUpdate)
			{
				RadialGaugeRange range = ((RadialGauge)ultraGauge1.Gauges[0])
					.Scales[0].Ranges[rangePicker.SelectedIndex];
				range.StartValue = this.startValueEditor.Value;
				range.EndValue = this.endValueEditor.Value;
				// The editors hold integers, while the range's extents are doubles, hence the
				// conversion.
				range.InnerExtentStart = Convert.ToDouble(this.innerExtentStartEditor.Value);
				range.InnerExtentEnd = Convert.ToDouble(this.innerExtentEndEditor.Value);
				range.OuterExtent = Convert.ToDouble(this.outerExtentEditor.Value);
			}
		}

		#endregion Event Handlers
	
	}
}
