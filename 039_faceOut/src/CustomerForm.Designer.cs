#pragma warning disable 1591
namespace faceOut
{
public partial class CustomerForm : System.Windows.Forms.Form
{
	
	// Form overrides dispose to clean up the component list.
	[System.Diagnostics.DebuggerNonUserCode()]
	protected override void Dispose(bool disposing)
	{
		if (disposing && components != null)
			components.Dispose();
		base.Dispose(disposing);
	}

    //Required by the Windows Form Designer
    private System.ComponentModel.IContainer components;
	
	// NOTE: The following procedure is required by the Windows Form Designer
	// It can be modified using the Windows Form Designer.  
	// Do not modify it using the code editor.
	[System.Diagnostics.DebuggerStepThrough()]
	private void InitializeComponent()
	{
            Infragistics.Win.Appearance appearance111 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(CustomerForm));
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge1 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge2 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement2 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge3 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement3 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge4 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.LinearGaugeScale linearGaugeScale1 = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis1 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement4 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement5 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGaugeBarMarker linearGaugeBarMarker1 = new Infragistics.UltraGauge.Resources.LinearGaugeBarMarker();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement6 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge5 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.LinearGaugeScale linearGaugeScale2 = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis2 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement7 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement8 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGaugeNeedle linearGaugeNeedle1 = new Infragistics.UltraGauge.Resources.LinearGaugeNeedle();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement9 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.Win.Appearance appearance110 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge6 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement10 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge7 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement11 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge8 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement12 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge9 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.LinearGaugeScale linearGaugeScale3 = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis3 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement13 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement14 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGaugeBarMarker linearGaugeBarMarker2 = new Infragistics.UltraGauge.Resources.LinearGaugeBarMarker();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement15 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge10 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.LinearGaugeScale linearGaugeScale4 = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis4 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement16 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement17 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGaugeNeedle linearGaugeNeedle2 = new Infragistics.UltraGauge.Resources.LinearGaugeNeedle();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement18 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraChart.Resources.Appearance.PaintElement paintElement35 = new Infragistics.UltraChart.Resources.Appearance.PaintElement();
            Infragistics.Win.Appearance appearance140 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance141 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance142 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.Appearance appearance143 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance144 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance145 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraFormattedLinkLabel4 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraFormattedLinkLabel5 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraGauge2 = new Infragistics.Win.UltraWinGauge.UltraGauge();
            this.salesGaugeCaption = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.salesGaugeFooter = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
            this.ultraChart1 = new Infragistics.Win.UltraWinChart.UltraChart();
            this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraPanel5 = new Infragistics.Win.Misc.UltraPanel();
            this.mapTabPage = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.homeTileControl = new Infragistics.Win.Misc.UltraTilePanel();
            this.ultraPanel3 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraFormattedLinkLabel22 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ultraFormattedLinkLabel3 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraTabControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.listTileControl = new Infragistics.Win.Misc.UltraTilePanel();
            this.ultraPanel4 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraPanel1 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraFormattedLinkLabel2 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelStylePop = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.linkLabelBack = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraFormattedLinkLabel1 = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.ultraPanel2 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraPanel10 = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTilePanel1 = new Infragistics.Win.Misc.UltraTilePanel();
            this.ultraTile1 = new Infragistics.Win.Misc.UltraTile();
            this.ultraTile2 = new Infragistics.Win.Misc.UltraTile();
            this.ultraTile3 = new Infragistics.Win.Misc.UltraTile();
            this.ultraTile4 = new Infragistics.Win.Misc.UltraTile();
            this.ultraTile5 = new Infragistics.Win.Misc.UltraTile();
            this.notesCustomerTouchesUC1 = new faceOut.notesCustomerTouchesUC();
            this.notesSystemUC1 = new faceOut.notesSystemUC();
            this.customerDetailPane1 = new faceOut.CustomerDetailPane();
            this.ultraTabPageControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraChart1)).BeginInit();
            this.ultraTabPageControl4.SuspendLayout();
            this.ultraPanel5.ClientArea.SuspendLayout();
            this.ultraPanel5.SuspendLayout();
            this.ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.homeTileControl)).BeginInit();
            this.homeTileControl.SuspendLayout();
            this.ultraPanel3.ClientArea.SuspendLayout();
            this.ultraPanel3.SuspendLayout();
            this.ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl2)).BeginInit();
            this.ultraTabControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.listTileControl)).BeginInit();
            this.listTileControl.SuspendLayout();
            this.ultraPanel4.SuspendLayout();
            this.ultraPanel1.ClientArea.SuspendLayout();
            this.ultraPanel1.SuspendLayout();
            this.ultraPanel2.ClientArea.SuspendLayout();
            this.ultraPanel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.ultraPanel10.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTilePanel1)).BeginInit();
            this.ultraTilePanel1.SuspendLayout();
            this.ultraTile1.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraTabPageControl3
            // 
            this.ultraTabPageControl3.Controls.Add(this.ultraFormattedLinkLabel4);
            this.ultraTabPageControl3.Controls.Add(this.ultraFormattedLinkLabel5);
            this.ultraTabPageControl3.Controls.Add(this.ultraGauge2);
            this.ultraTabPageControl3.Controls.Add(this.salesGaugeCaption);
            this.ultraTabPageControl3.Controls.Add(this.salesGaugeFooter);
            this.ultraTabPageControl3.Controls.Add(this.ultraGauge1);
            this.ultraTabPageControl3.Controls.Add(this.ultraChart1);
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            // 
            // ultraFormattedLinkLabel4
            // 
            resources.ApplyResources(appearance111, "appearance1");
            this.ultraFormattedLinkLabel4.Appearance = appearance111;
            resources.ApplyResources(this.ultraFormattedLinkLabel4, "ultraFormattedLinkLabel4");
            this.ultraFormattedLinkLabel4.Name = "ultraFormattedLinkLabel4";
            this.ultraFormattedLinkLabel4.StyleSetName = "GaugeAreaStyle";
            this.ultraFormattedLinkLabel4.TabStop = true;
            // 
            // ultraFormattedLinkLabel5
            // 
            appearance6.FontData.BoldAsString = resources.GetString("resource.BoldAsString");
            appearance6.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString");
            appearance6.FontData.Name = resources.GetString("resource.Name");
            appearance6.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
            appearance6.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString");
            appearance6.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString");
            this.ultraFormattedLinkLabel5.Appearance = appearance6;
            resources.ApplyResources(this.ultraFormattedLinkLabel5, "ultraFormattedLinkLabel5");
            this.ultraFormattedLinkLabel5.Name = "ultraFormattedLinkLabel5";
            this.ultraFormattedLinkLabel5.StyleSetName = "GaugeAreaStyle";
            this.ultraFormattedLinkLabel5.TabStop = true;
            // 
            // ultraGauge2
            // 
            linearGauge1.Bounds = new System.Drawing.Rectangle(0, 0, 250, 45);
            solidFillBrushElement1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(210)))), ((int)(((byte)(210)))));
            linearGauge1.BrushElements.Add(solidFillBrushElement1);
            linearGauge2.Bounds = new System.Drawing.Rectangle(0, 0, 217, 45);
            solidFillBrushElement2.Color = System.Drawing.Color.FromArgb(((int)(((byte)(165)))), ((int)(((byte)(165)))), ((int)(((byte)(165)))));
            linearGauge2.BrushElements.Add(solidFillBrushElement2);
            linearGauge3.Bounds = new System.Drawing.Rectangle(0, 0, 120, 45);
            solidFillBrushElement3.Color = System.Drawing.Color.FromArgb(((int)(((byte)(90)))), ((int)(((byte)(90)))), ((int)(((byte)(90)))));
            linearGauge3.BrushElements.Add(solidFillBrushElement3);
            linearGauge4.Bounds = new System.Drawing.Rectangle(0, 0, 250, 45);
            numericAxis1.TickmarkInterval = 0D;
            linearGaugeScale1.Axes.Add(numericAxis1);
            solidFillBrushElement4.Color = System.Drawing.Color.White;
            linearGaugeScale1.Labels.BrushElements.Add(solidFillBrushElement4);
            solidFillBrushElement5.Color = System.Drawing.Color.White;
            linearGaugeScale1.MajorTickmarks.BrushElements.Add(solidFillBrushElement5);
            linearGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.White;
            solidFillBrushElement6.Color = System.Drawing.Color.White;
            linearGaugeBarMarker1.BrushElements.Add(solidFillBrushElement6);
            linearGaugeBarMarker1.InnerExtent = 35D;
            linearGaugeBarMarker1.OuterExtent = 57D;
            linearGaugeBarMarker1.Precision = 0D;
            linearGaugeBarMarker1.Value = 3D;
            linearGaugeScale1.Markers.Add(linearGaugeBarMarker1);
            linearGaugeScale1.MinorTickmarks.Frequency = 0.5D;
            linearGaugeScale1.StartExtent = 1D;
            linearGauge4.Scales.Add(linearGaugeScale1);
            linearGauge5.Bounds = new System.Drawing.Rectangle(0, 7, 0, 32);
            numericAxis2.TickmarkInterval = 0D;
            linearGaugeScale2.Axes.Add(numericAxis2);
            solidFillBrushElement7.Color = System.Drawing.Color.White;
            linearGaugeScale2.Labels.BrushElements.Add(solidFillBrushElement7);
            solidFillBrushElement8.Color = System.Drawing.Color.White;
            linearGaugeScale2.MajorTickmarks.BrushElements.Add(solidFillBrushElement8);
            linearGaugeScale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.White;
            solidFillBrushElement9.Color = System.Drawing.Color.White;
            linearGaugeNeedle1.BrushElements.Add(solidFillBrushElement9);
            linearGaugeNeedle1.MidExtent = 100D;
            linearGaugeNeedle1.MidWidth = 5D;
            linearGaugeNeedle1.Precision = 0D;
            linearGaugeNeedle1.StartWidth = 5D;
            linearGaugeNeedle1.Value = 0D;
            linearGaugeScale2.Markers.Add(linearGaugeNeedle1);
            linearGaugeScale2.MinorTickmarks.Frequency = 0.5D;
            linearGaugeScale2.StartExtent = 2D;
            linearGauge5.Scales.Add(linearGaugeScale2);
            this.ultraGauge2.Gauges.Add(linearGauge1);
            this.ultraGauge2.Gauges.Add(linearGauge2);
            this.ultraGauge2.Gauges.Add(linearGauge3);
            this.ultraGauge2.Gauges.Add(linearGauge4);
            this.ultraGauge2.Gauges.Add(linearGauge5);
            resources.ApplyResources(this.ultraGauge2, "ultraGauge2");
            this.ultraGauge2.Name = "ultraGauge2";
            // 
            // salesGaugeCaption
            // 
            appearance110.BackColor = System.Drawing.Color.Transparent;
            appearance110.BackColor2 = System.Drawing.Color.Transparent;
            appearance110.BackColorAlpha = Infragistics.Win.Alpha.Transparent;
            appearance110.BackColorDisabled = System.Drawing.Color.Transparent;
            appearance110.BackColorDisabled2 = System.Drawing.Color.Transparent;
            resources.ApplyResources(appearance110, "appearance3");
            this.salesGaugeCaption.Appearance = appearance110;
            resources.ApplyResources(this.salesGaugeCaption, "salesGaugeCaption");
            this.salesGaugeCaption.Name = "salesGaugeCaption";
            this.salesGaugeCaption.StyleSetName = "GaugeAreaStyle";
            this.salesGaugeCaption.TabStop = true;
            // 
            // salesGaugeFooter
            // 
            appearance35.FontData.BoldAsString = resources.GetString("resource.BoldAsString1");
            appearance35.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1");
            appearance35.FontData.Name = resources.GetString("resource.Name1");
            appearance35.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
            appearance35.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1");
            appearance35.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1");
            this.salesGaugeFooter.Appearance = appearance35;
            resources.ApplyResources(this.salesGaugeFooter, "salesGaugeFooter");
            this.salesGaugeFooter.Name = "salesGaugeFooter";
            this.salesGaugeFooter.StyleSetName = "GaugeAreaStyle";
            this.salesGaugeFooter.TabStop = true;
            // 
            // ultraGauge1
            // 
            linearGauge6.Bounds = new System.Drawing.Rectangle(0, 0, 250, 45);
            solidFillBrushElement10.Color = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(210)))), ((int)(((byte)(210)))));
            linearGauge6.BrushElements.Add(solidFillBrushElement10);
            linearGauge7.Bounds = new System.Drawing.Rectangle(0, 0, 217, 45);
            solidFillBrushElement11.Color = System.Drawing.Color.FromArgb(((int)(((byte)(165)))), ((int)(((byte)(165)))), ((int)(((byte)(165)))));
            linearGauge7.BrushElements.Add(solidFillBrushElement11);
            linearGauge8.Bounds = new System.Drawing.Rectangle(0, 0, 120, 45);
            solidFillBrushElement12.Color = System.Drawing.Color.FromArgb(((int)(((byte)(90)))), ((int)(((byte)(90)))), ((int)(((byte)(90)))));
            linearGauge8.BrushElements.Add(solidFillBrushElement12);
            linearGauge9.Bounds = new System.Drawing.Rectangle(0, 0, 250, 45);
            numericAxis3.TickmarkInterval = 0D;
            linearGaugeScale3.Axes.Add(numericAxis3);
            solidFillBrushElement13.Color = System.Drawing.Color.White;
            linearGaugeScale3.Labels.BrushElements.Add(solidFillBrushElement13);
            solidFillBrushElement14.Color = System.Drawing.Color.White;
            linearGaugeScale3.MajorTickmarks.BrushElements.Add(solidFillBrushElement14);
            linearGaugeScale3.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.White;
            solidFillBrushElement15.Color = System.Drawing.Color.White;
            linearGaugeBarMarker2.BrushElements.Add(solidFillBrushElement15);
            linearGaugeBarMarker2.InnerExtent = 35D;
            linearGaugeBarMarker2.OuterExtent = 57D;
            linearGaugeBarMarker2.Precision = 0D;
            linearGaugeBarMarker2.Value = 3D;
            linearGaugeScale3.Markers.Add(linearGaugeBarMarker2);
            linearGaugeScale3.MinorTickmarks.Frequency = 0.5D;
            linearGaugeScale3.StartExtent = 1D;
            linearGauge9.Scales.Add(linearGaugeScale3);
            linearGauge10.Bounds = new System.Drawing.Rectangle(0, 7, 0, 32);
            numericAxis4.TickmarkInterval = 0D;
            linearGaugeScale4.Axes.Add(numericAxis4);
            solidFillBrushElement16.Color = System.Drawing.Color.White;
            linearGaugeScale4.Labels.BrushElements.Add(solidFillBrushElement16);
            solidFillBrushElement17.Color = System.Drawing.Color.White;
            linearGaugeScale4.MajorTickmarks.BrushElements.Add(solidFillBrushElement17);
            linearGaugeScale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.White;
            solidFillBrushElement18.Color = System.Drawing.Color.White;
            linearGaugeNeedle2.BrushElements.Add(solidFillBrushElement18);
            linearGaugeNeedle2.MidExtent = 100D;
            linearGaugeNeedle2.MidWidth = 5D;
            linearGaugeNeedle2.Precision = 0D;
            linearGaugeNeedle2.StartWidth = 5D;
            linearGaugeNeedle2.Value = 0D;
            linearGaugeScale4.Markers.Add(linearGaugeNeedle2);
            linearGaugeScale4.MinorTickmarks.Frequency = 0.5D;
            linearGaugeScale4.StartExtent = 2D;
            linearGauge10.Scales.Add(linearGaugeScale4);
            this.ultraGauge1.Gauges.Add(linearGauge6);
            this.ultraGauge1.Gauges.Add(linearGauge7);
            this.ultraGauge1.Gauges.Add(linearGauge8);
            this.ultraGauge1.Gauges.Add(linearGauge9);
            this.ultraGauge1.Gauges.Add(linearGauge10);
            resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
            this.ultraGauge1.Name = "ultraGauge1";
            // 
            // ultraChart1
            // 
            this.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(248)))), ((int)(((byte)(220)))));
            paintElement35.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None;
            paintElement35.Fill = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(248)))), ((int)(((byte)(220)))));
            this.ultraChart1.Axis.PE = paintElement35;
            this.ultraChart1.Axis.X.Labels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray;
            this.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.ultraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>";
            this.ultraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.ultraChart1.Axis.X.Labels.SeriesLabels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.X.LineThickness = 1;
            this.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.X.MajorGridLines.Visible = true;
            this.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.X.MinorGridLines.Visible = false;
            this.ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.ultraChart1.Axis.X.Visible = true;
            this.ultraChart1.Axis.X2.Labels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray;
            this.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far;
            this.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>";
            this.ultraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.ultraChart1.Axis.X2.Labels.SeriesLabels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.X2.Labels.Visible = false;
            this.ultraChart1.Axis.X2.LineThickness = 1;
            this.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.X2.MajorGridLines.Visible = true;
            this.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.X2.MinorGridLines.Visible = false;
            this.ultraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.ultraChart1.Axis.X2.Visible = false;
            this.ultraChart1.Axis.Y.Labels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray;
            this.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far;
            this.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>";
            this.ultraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.Y.Labels.SeriesLabels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Y.LineThickness = 1;
            this.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Y.MajorGridLines.Visible = true;
            this.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Y.MinorGridLines.Visible = false;
            this.ultraChart1.Axis.Y.TickmarkInterval = 50D;
            this.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.ultraChart1.Axis.Y.Visible = true;
            this.ultraChart1.Axis.Y2.Labels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray;
            this.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>";
            this.ultraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.Y2.Labels.SeriesLabels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal;
            this.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Y2.Labels.Visible = false;
            this.ultraChart1.Axis.Y2.LineThickness = 1;
            this.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Y2.MajorGridLines.Visible = true;
            this.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Y2.MinorGridLines.Visible = false;
            this.ultraChart1.Axis.Y2.TickmarkInterval = 50D;
            this.ultraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.ultraChart1.Axis.Y2.Visible = false;
            this.ultraChart1.Axis.Z.Labels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray;
            this.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.ultraChart1.Axis.Z.Labels.ItemFormatString = "";
            this.ultraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.Z.Labels.SeriesLabels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray;
            this.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Z.LineThickness = 1;
            this.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Z.MajorGridLines.Visible = true;
            this.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Z.MinorGridLines.Visible = false;
            this.ultraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.ultraChart1.Axis.Z.Visible = false;
            this.ultraChart1.Axis.Z2.Labels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray;
            this.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near;
            this.ultraChart1.Axis.Z2.Labels.ItemFormatString = "";
            this.ultraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.Z2.Labels.SeriesLabels.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.0F);
            this.ultraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray;
            this.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto;
            this.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing;
            this.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center;
            this.ultraChart1.Axis.Z2.Labels.Visible = false;
            this.ultraChart1.Axis.Z2.LineThickness = 1;
            this.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro;
            this.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Z2.MajorGridLines.Visible = true;
            this.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = ((byte)(255));
            this.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray;
            this.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid;
            this.ultraChart1.Axis.Z2.MinorGridLines.Visible = false;
            this.ultraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart;
            this.ultraChart1.Axis.Z2.Visible = false;
            resources.ApplyResources(this.ultraChart1, "ultraChart1");
            this.ultraChart1.ColorModel.AlphaLevel = ((byte)(150));
            this.ultraChart1.ColorModel.ColorBegin = System.Drawing.Color.Pink;
            this.ultraChart1.ColorModel.ColorEnd = System.Drawing.Color.DarkRed;
            this.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin;
            this.ultraChart1.Name = "ultraChart1";
            this.ultraChart1.Tooltips.Display = Infragistics.UltraChart.Shared.Styles.TooltipDisplay.MouseMove;
            // 
            // ultraTabPageControl4
            // 
            this.ultraTabPageControl4.Controls.Add(this.ultraPanel5);
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";
            // 
            // ultraPanel5
            // 
            appearance140.BackColor = System.Drawing.SystemColors.ButtonFace;
            this.ultraPanel5.Appearance = appearance140;
            this.ultraPanel5.AutoScroll = true;
            // 
            // ultraPanel5.ClientArea
            // 
            this.ultraPanel5.ClientArea.Controls.Add(this.notesCustomerTouchesUC1);
            this.ultraPanel5.ClientArea.Controls.Add(this.notesSystemUC1);
            resources.ApplyResources(this.ultraPanel5, "ultraPanel5");
            this.ultraPanel5.Name = "ultraPanel5";
            this.ultraPanel5.StyleSetName = "SelectedCustomerDataPanelStyle";
            // 
            // mapTabPage
            // 
            resources.ApplyResources(this.mapTabPage, "mapTabPage");
            this.mapTabPage.Name = "mapTabPage";
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.homeTileControl);
            this.ultraTabPageControl1.Controls.Add(this.ultraPanel3);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // homeTileControl
            // 
            appearance141.BackColor = System.Drawing.Color.White;
            this.homeTileControl.Appearance = appearance141;
            resources.ApplyResources(this.homeTileControl, "homeTileControl");
            this.homeTileControl.MaximumColumns = 3;
            this.homeTileControl.MinimumTileSize = new System.Drawing.Size(250, 180);
            this.homeTileControl.Name = "homeTileControl";
            this.homeTileControl.NormalModeDimensions = new System.Drawing.Size(0, 0);
            this.homeTileControl.TileSettings.MaximumSize = new System.Drawing.Size(250, 181);
            this.homeTileControl.TileSettings.ShowTileShadow = Infragistics.Win.DefaultableBoolean.False;
            // 
            // ultraPanel3
            // 
            // 
            // ultraPanel3.ClientArea
            // 
            this.ultraPanel3.ClientArea.Controls.Add(this.ultraFormattedLinkLabel22);
            resources.ApplyResources(this.ultraPanel3, "ultraPanel3");
            this.ultraPanel3.Name = "ultraPanel3";
            this.ultraPanel3.StyleSetName = "HeaderTitleStyle";
            // 
            // ultraFormattedLinkLabel22
            // 
            resources.ApplyResources(appearance142, "appearance7");
            this.ultraFormattedLinkLabel22.Appearance = appearance142;
            resources.ApplyResources(this.ultraFormattedLinkLabel22, "ultraFormattedLinkLabel22");
            this.ultraFormattedLinkLabel22.Name = "ultraFormattedLinkLabel22";
            this.ultraFormattedLinkLabel22.StyleSetName = "HeaderTitleStyle";
            this.ultraFormattedLinkLabel22.TabStop = true;
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.ultraFormattedLinkLabel3);
            this.ultraTabPageControl2.Controls.Add(this.ultraTabControl2);
            this.ultraTabPageControl2.Controls.Add(this.listTileControl);
            this.ultraTabPageControl2.Controls.Add(this.ultraPanel4);
            this.ultraTabPageControl2.Controls.Add(this.customerDetailPane1);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // ultraFormattedLinkLabel3
            // 
            resources.ApplyResources(this.ultraFormattedLinkLabel3, "ultraFormattedLinkLabel3");
            this.ultraFormattedLinkLabel3.Name = "ultraFormattedLinkLabel3";
            this.ultraFormattedLinkLabel3.StyleSetName = "HeaderTitleStyle";
            this.ultraFormattedLinkLabel3.TabStop = true;
            // 
            // ultraTabControl2
            // 
            this.ultraTabControl2.Controls.Add(this.ultraTabSharedControlsPage2);
            this.ultraTabControl2.Controls.Add(this.ultraTabPageControl3);
            this.ultraTabControl2.Controls.Add(this.ultraTabPageControl4);
            this.ultraTabControl2.Controls.Add(this.mapTabPage);
            resources.ApplyResources(this.ultraTabControl2, "ultraTabControl2");
            this.ultraTabControl2.Name = "ultraTabControl2";
            this.ultraTabControl2.SharedControlsPage = this.ultraTabSharedControlsPage2;
            this.ultraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio;
            this.ultraTabControl2.StyleSetName = "SelectedCustomerDataPanelStyle";
            ultraTab3.Key = "Sales";
            ultraTab3.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            ultraTab4.Key = "Notes";
            ultraTab4.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            ultraTab5.Key = "Map";
            ultraTab5.TabPage = this.mapTabPage;
            resources.ApplyResources(ultraTab5, "ultraTab5");
            ultraTab5.ForceApplyResources = "";
            this.ultraTabControl2.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4,
            ultraTab5});
            this.ultraTabControl2.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.UltraTabControl2SelectedTabChanged);
            // 
            // ultraTabSharedControlsPage2
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2");
            this.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2";
            // 
            // listTileControl
            // 
            this.listTileControl.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.listTileControl.DropAreaBorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            resources.ApplyResources(this.listTileControl, "listTileControl");
            this.listTileControl.MaximumColumns = 1;
            this.listTileControl.MinimumColumns = 1;
            this.listTileControl.MinimumTileSize = new System.Drawing.Size(250, 180);
            this.listTileControl.Name = "listTileControl";
            this.listTileControl.NormalModeDimensions = new System.Drawing.Size(0, 0);
            this.listTileControl.TileSettings.MaximumSize = new System.Drawing.Size(251, 181);
            this.listTileControl.TileSettings.ShowTileShadow = Infragistics.Win.DefaultableBoolean.False;
            // 
            // ultraPanel4
            // 
            resources.ApplyResources(this.ultraPanel4, "ultraPanel4");
            this.ultraPanel4.Name = "ultraPanel4";
            this.ultraPanel4.StyleSetName = "HeaderTitleStyle";
            // 
            // ultraPanel1
            // 
            this.ultraPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.ultraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // ultraPanel1.ClientArea
            // 
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraFormattedLinkLabel2);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelStylePop);
            this.ultraPanel1.ClientArea.Controls.Add(this.linkLabelBack);
            this.ultraPanel1.ClientArea.Controls.Add(this.ultraFormattedLinkLabel1);
            resources.ApplyResources(this.ultraPanel1, "ultraPanel1");
            this.ultraPanel1.Name = "ultraPanel1";
            this.ultraPanel1.StyleSetName = "HeaderPanelStyle";
            // 
            // ultraFormattedLinkLabel2
            // 
            resources.ApplyResources(this.ultraFormattedLinkLabel2, "ultraFormattedLinkLabel2");
            this.ultraFormattedLinkLabel2.Name = "ultraFormattedLinkLabel2";
            this.ultraFormattedLinkLabel2.StyleSetName = "HeaderLogoStyle";
            this.ultraFormattedLinkLabel2.TabStop = true;
            // 
            // linkLabelStylePop
            // 
            resources.ApplyResources(this.linkLabelStylePop, "linkLabelStylePop");
            resources.ApplyResources(appearance143, "appearance8");
            this.linkLabelStylePop.Appearance = appearance143;
            this.linkLabelStylePop.Name = "linkLabelStylePop";
            this.linkLabelStylePop.StyleSetName = "HeaderPanelStyle";
            this.linkLabelStylePop.TabStop = true;
            this.linkLabelStylePop.Click += new System.EventHandler(this.LinkLabelStylePopClick);
            // 
            // linkLabelBack
            // 
            resources.ApplyResources(this.linkLabelBack, "linkLabelBack");
            resources.ApplyResources(appearance144, "appearance9");
            this.linkLabelBack.Appearance = appearance144;
            this.linkLabelBack.Name = "linkLabelBack";
            this.linkLabelBack.StyleSetName = "HeaderPanelStyle";
            this.linkLabelBack.TabStop = true;
            this.linkLabelBack.Click += new System.EventHandler(this.LinkLabelBackClick);
            this.linkLabelBack.DoubleClick += new System.EventHandler(this.LinkLabelBackDoubleClick);
            // 
            // ultraFormattedLinkLabel1
            // 
            resources.ApplyResources(this.ultraFormattedLinkLabel1, "ultraFormattedLinkLabel1");
            resources.ApplyResources(appearance145, "appearance10");
            this.ultraFormattedLinkLabel1.Appearance = appearance145;
            this.ultraFormattedLinkLabel1.Name = "ultraFormattedLinkLabel1";
            this.ultraFormattedLinkLabel1.StyleSetName = "HeaderWelcomeStyle";
            this.ultraFormattedLinkLabel1.TabStop = true;
            // 
            // ultraPanel2
            // 
            // 
            // ultraPanel2.ClientArea
            // 
            this.ultraPanel2.ClientArea.Controls.Add(this.ultraPanel1);
            this.ultraPanel2.ClientArea.Controls.Add(this.ultraTabControl1);
            resources.ApplyResources(this.ultraPanel2, "ultraPanel2");
            this.ultraPanel2.Name = "ultraPanel2";
            // 
            // ultraTabControl1
            // 
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            ultraTab1.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.ultraTabControl1.SelectedTabChanging += new Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventHandler(this.UltraTabControl1SelectedTabChanging);
            this.ultraTabControl1.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.UltraTabControl1SelectedTabChanged);
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // ultraPanel10
            // 
            resources.ApplyResources(this.ultraPanel10, "ultraPanel10");
            this.ultraPanel10.Name = "ultraPanel10";
            // 
            // ultraTilePanel1
            // 
            resources.ApplyResources(this.ultraTilePanel1, "ultraTilePanel1");
            this.ultraTilePanel1.Name = "ultraTilePanel1";
            this.ultraTilePanel1.NormalModeDimensions = new System.Drawing.Size(3, 2);
            this.ultraTilePanel1.Tiles.Add(this.ultraTile1);
            this.ultraTilePanel1.Tiles.Add(this.ultraTile2);
            this.ultraTilePanel1.Tiles.Add(this.ultraTile3);
            this.ultraTilePanel1.Tiles.Add(this.ultraTile4);
            this.ultraTilePanel1.Tiles.Add(this.ultraTile5);
            // 
            // ultraTile1
            // 
            resources.ApplyResources(this.ultraTile1, "ultraTile1");
            this.ultraTile1.Control = this.ultraPanel10;
            this.ultraTile1.Controls.Add(this.ultraPanel10);
            this.ultraTile1.Name = "ultraTile1";
            this.ultraTile1.PositionInNormalMode = new System.Drawing.Point(0, 0);
            // 
            // ultraTile2
            // 
            resources.ApplyResources(this.ultraTile2, "ultraTile2");
            this.ultraTile2.Name = "ultraTile2";
            this.ultraTile2.PositionInNormalMode = new System.Drawing.Point(1, 0);
            // 
            // ultraTile3
            // 
            resources.ApplyResources(this.ultraTile3, "ultraTile3");
            this.ultraTile3.Name = "ultraTile3";
            this.ultraTile3.PositionInNormalMode = new System.Drawing.Point(2, 0);
            // 
            // ultraTile4
            // 
            resources.ApplyResources(this.ultraTile4, "ultraTile4");
            this.ultraTile4.Name = "ultraTile4";
            this.ultraTile4.PositionInNormalMode = new System.Drawing.Point(0, 1);
            // 
            // ultraTile5
            // 
            resources.ApplyResources(this.ultraTile5, "ultraTile5");
            this.ultraTile5.Name = "ultraTile5";
            this.ultraTile5.PositionInNormalMode = new System.Drawing.Point(1, 1);
            // 
            // notesCustomerTouchesUC1
            // 
            this.notesCustomerTouchesUC1.CustomerTouchDesc = null;
            this.notesCustomerTouchesUC1.CustomerTouchHeader = null;
            resources.ApplyResources(this.notesCustomerTouchesUC1, "notesCustomerTouchesUC1");
            this.notesCustomerTouchesUC1.Name = "notesCustomerTouchesUC1";
            // 
            // notesSystemUC1
            // 
            this.notesSystemUC1.LastInvoiceGenerated = null;
            this.notesSystemUC1.LastOrderReceived = null;
            this.notesSystemUC1.LastPaymentReceived = null;
            this.notesSystemUC1.LastShipment = null;
            resources.ApplyResources(this.notesSystemUC1, "notesSystemUC1");
            this.notesSystemUC1.Name = "notesSystemUC1";
            // 
            // customerDetailPane1
            // 
            this.customerDetailPane1.CustAddress = null;
            this.customerDetailPane1.CustAddressCity = null;
            this.customerDetailPane1.CustCountry = null;
            this.customerDetailPane1.CustomerImage = null;
            this.customerDetailPane1.CustomerName = null;
            this.customerDetailPane1.CustPostalCode = null;
            this.customerDetailPane1.EmailAddress = null;
            this.customerDetailPane1.FaxNumber = null;
            resources.ApplyResources(this.customerDetailPane1, "customerDetailPane1");
            this.customerDetailPane1.Name = "customerDetailPane1";
            this.customerDetailPane1.PhoneNumber = null;
            // 
            // CustomerForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.ultraPanel2);
            this.Name = "CustomerForm";
            this.Load += new System.EventHandler(this.CustomerFormLoad);
            this.ultraTabPageControl3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraChart1)).EndInit();
            this.ultraTabPageControl4.ResumeLayout(false);
            this.ultraPanel5.ClientArea.ResumeLayout(false);
            this.ultraPanel5.ResumeLayout(false);
            this.ultraTabPageControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.homeTileControl)).EndInit();
            this.homeTileControl.ResumeLayout(false);
            this.ultraPanel3.ClientArea.ResumeLayout(false);
            this.ultraPanel3.ResumeLayout(false);
            this.ultraTabPageControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl2)).EndInit();
            this.ultraTabControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.listTileControl)).EndInit();
            this.listTileControl.ResumeLayout(false);
            this.ultraPanel4.ResumeLayout(false);
            this.ultraPanel1.ClientArea.ResumeLayout(false);
            this.ultraPanel1.ResumeLayout(false);
            this.ultraPanel2.ClientArea.ResumeLayout(false);
            this.ultraPanel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.ultraPanel10.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTilePanel1)).EndInit();
            this.ultraTilePanel1.ResumeLayout(false);
            this.ultraTile1.ResumeLayout(false);
            this.ResumeLayout(false);

	}
    private Infragistics.Win.Misc.UltraPanel ultraPanel1;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel1;
    private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
    private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
    private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
    private Infragistics.Win.Misc.UltraPanel ultraPanel2;
    private Infragistics.Win.Misc.UltraTilePanel listTileControl;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel3;
    private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl2;
    private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage2;
    private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
    private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl4;
    private Infragistics.Win.UltraWinTabControl.UltraTabPageControl mapTabPage;
    private Infragistics.Win.UltraWinChart.UltraChart ultraChart1;
    private Infragistics.Win.Misc.UltraPanel ultraPanel5;
    private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
    private Infragistics.Win.Misc.UltraTilePanel ultraTilePanel1;
    private Infragistics.Win.Misc.UltraTile ultraTile1;
    private Infragistics.Win.Misc.UltraPanel ultraPanel10;
    private Infragistics.Win.Misc.UltraTile ultraTile2;
    private Infragistics.Win.Misc.UltraTile ultraTile3;
    private Infragistics.Win.Misc.UltraTile ultraTile4;
    private Infragistics.Win.Misc.UltraTile ultraTile5;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelBack;
    private CustomerDetailPane customerDetailPane1;
    private notesSystemUC notesSystemUC1;
    private notesCustomerTouchesUC notesCustomerTouchesUC1;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel salesGaugeCaption;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel salesGaugeFooter;
    private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel4;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel5;
    private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge2;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel linkLabelStylePop;
    private Infragistics.Win.Misc.UltraPanel ultraPanel3;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel22;
    private Infragistics.Win.Misc.UltraTilePanel homeTileControl;
    private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel ultraFormattedLinkLabel2;
    private Infragistics.Win.Misc.UltraPanel ultraPanel4;
}

}

#pragma warning restore 1591
