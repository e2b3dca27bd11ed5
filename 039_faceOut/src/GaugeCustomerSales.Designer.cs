namespace faceOut
{
    partial class GaugeCustomerSales
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge1 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement10 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge2 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge3 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement2 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge4 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.LinearGaugeScale linearGaugeScale1 = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis2 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement3 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement4 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGaugeBarMarker linearGaugeBarMarker1 = new Infragistics.UltraGauge.Resources.LinearGaugeBarMarker();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement5 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGauge linearGauge5 = new Infragistics.UltraGauge.Resources.LinearGauge();
            Infragistics.UltraGauge.Resources.LinearGaugeScale linearGaugeScale2 = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis3 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement6 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement7 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.LinearGaugeNeedle linearGaugeNeedle1 = new Infragistics.UltraGauge.Resources.LinearGaugeNeedle();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement8 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GaugeCustomerSales));
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
            this.salesGaugeFooter = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.salesGaugeCaption = new Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel();
            this.SuspendLayout();
            // 
            // linearGauge1
            // 
            linearGauge1.Bounds = new System.Drawing.Rectangle(0, 0, 250, 45);
            solidFillBrushElement10.Color = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(210)))), ((int)(((byte)(210)))));
            linearGauge1.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement10});
            // 
            // linearGauge2
            // 
            linearGauge2.Bounds = new System.Drawing.Rectangle(0, 0, 217, 45);
            solidFillBrushElement1.Color = System.Drawing.Color.FromArgb(((int)(((byte)(165)))), ((int)(((byte)(165)))), ((int)(((byte)(165)))));
            linearGauge2.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement1});
            // 
            // linearGauge3
            // 
            linearGauge3.Bounds = new System.Drawing.Rectangle(0, 0, 120, 45);
            solidFillBrushElement2.Color = System.Drawing.Color.FromArgb(((int)(((byte)(90)))), ((int)(((byte)(90)))), ((int)(((byte)(90)))));
            linearGauge3.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement2});
            // 
            // linearGauge4
            // 
            linearGauge4.Bounds = new System.Drawing.Rectangle(0, 0, 250, 45);
            numericAxis2.TickmarkInterval = 0D;
            linearGaugeScale1.Axes.Add(numericAxis2);
            solidFillBrushElement3.Color = System.Drawing.Color.Black;
            linearGaugeScale1.Labels.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement3});
            solidFillBrushElement4.Color = System.Drawing.Color.Black;
            linearGaugeScale1.MajorTickmarks.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement4});
            linearGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black;
            solidFillBrushElement5.Color = System.Drawing.Color.Black;
            linearGaugeBarMarker1.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement5});
            linearGaugeBarMarker1.InnerExtent = 35D;
            linearGaugeBarMarker1.OuterExtent = 57D;
            linearGaugeBarMarker1.Precision = 0D;
            linearGaugeBarMarker1.Value = 3D;
            linearGaugeScale1.Markers.Add(linearGaugeBarMarker1);
            linearGaugeScale1.MinorTickmarks.Frequency = 0.5D;
            linearGaugeScale1.StartExtent = 1D;
            linearGauge4.Scales.Add(linearGaugeScale1);
            // 
            // linearGauge5
            // 
            linearGauge5.Bounds = new System.Drawing.Rectangle(0, 7, 0, 32);
            numericAxis3.TickmarkInterval = 0D;
            linearGaugeScale2.Axes.Add(numericAxis3);
            solidFillBrushElement6.Color = System.Drawing.Color.Black;
            linearGaugeScale2.Labels.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement6});
            solidFillBrushElement7.Color = System.Drawing.Color.Black;
            linearGaugeScale2.MajorTickmarks.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement7});
            linearGaugeScale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black;
            solidFillBrushElement8.Color = System.Drawing.Color.Black;
            linearGaugeNeedle1.BrushElements.AddRange(new Infragistics.UltraGauge.Resources.BrushElement[] {
            solidFillBrushElement8});
            linearGaugeNeedle1.MidExtent = 100D;
            linearGaugeNeedle1.MidWidth = 5D;
            linearGaugeNeedle1.Precision = 0D;
            linearGaugeNeedle1.StartWidth = 5D;
            linearGaugeNeedle1.Value = 0D;
            linearGaugeScale2.Markers.Add(linearGaugeNeedle1);
            linearGaugeScale2.MinorTickmarks.Frequency = 0.5D;
            linearGaugeScale2.StartExtent = 2D;
            linearGauge5.Scales.Add(linearGaugeScale2);
            this.ultraGauge1.Gauges.AddRange(new Infragistics.UltraGauge.Resources.Gauge[] {
            linearGauge1,
            linearGauge2,
            linearGauge3,
            linearGauge4,
            linearGauge5});
            this.ultraGauge1.Location = new System.Drawing.Point(3, 19);
            this.ultraGauge1.Name = "ultraGauge1";
            this.ultraGauge1.Size = new System.Drawing.Size(251, 44);
            this.ultraGauge1.TabIndex = 0;
            // 
            // salesGaugeFooter
            // 
            appearance1.FontData.BoldAsString = "False";
            appearance1.FontData.ItalicAsString = "False";
            appearance1.FontData.Name = "Microsoft Sans Serif";
            appearance1.FontData.SizeInPoints = 8.25F;
            appearance1.FontData.StrikeoutAsString = "False";
            appearance1.FontData.UnderlineAsString = "False";
            this.salesGaugeFooter.Appearance = appearance1;
            this.salesGaugeFooter.Location = new System.Drawing.Point(4, 66);
            this.salesGaugeFooter.Name = "salesGaugeFooter";
            this.salesGaugeFooter.Size = new System.Drawing.Size(268, 23);
            this.salesGaugeFooter.TabIndex = 1;
            this.salesGaugeFooter.TabStop = true;
            this.salesGaugeFooter.Value = resources.GetString("salesGaugeFooter.Value");
            // 
            // salesGaugeCaption
            // 
            appearance2.FontData.BoldAsString = "False";
            appearance2.FontData.ItalicAsString = "False";
            appearance2.FontData.Name = "Microsoft Sans Serif";
            appearance2.FontData.SizeInPoints = 8.25F;
            appearance2.FontData.StrikeoutAsString = "False";
            appearance2.FontData.UnderlineAsString = "False";
            this.salesGaugeCaption.Location = new System.Drawing.Point(4, 3);
            this.salesGaugeCaption.Name = "salesGaugeCaption";
            this.salesGaugeCaption.Size = new System.Drawing.Size(225, 15);
            this.salesGaugeCaption.TabIndex = 2;
            this.salesGaugeCaption.TabStop = true;
            this.salesGaugeCaption.Value = "Customer Sales";
            // 
            // GaugeCustomerSales
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.salesGaugeCaption);
            this.Controls.Add(this.salesGaugeFooter);
            this.Controls.Add(this.ultraGauge1);
            this.Name = "GaugeCustomerSales";
            this.Size = new System.Drawing.Size(269, 86);
            this.ResumeLayout(false);

        }

        #endregion

        private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel salesGaugeFooter;
        private Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel salesGaugeCaption;

    }
}
