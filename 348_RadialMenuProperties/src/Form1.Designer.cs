using System.Drawing;

namespace RadialMenuProperties
{
    partial class Form1
    {
        /// <summary>
        ///  Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        ///  Clean up any resources being used.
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

        #region Windows Form Designer generated code

        /// <summary>
        ///  Required method for Designer support - do not modify
        ///  the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.splitContainer1 = new System.Windows.Forms.SplitContainer();
            this.lblSampleDescription = new Infragistics.Win.Misc.UltraLabel();
            this.splitContainer2 = new System.Windows.Forms.SplitContainer();
            this.tbRangeTotalValue = new RadialMenuProperties.TrackBarWithLabel();
            this.tbWedgeSpace = new RadialMenuProperties.TrackBarWithLabel();
            this.tbWedgeCount = new RadialMenuProperties.TrackBarWithLabel();
            this.tbRotationInDegrees = new RadialMenuProperties.TrackBarWithLabel();
            this.tbRotationInPercentage = new RadialMenuProperties.TrackBarWithLabel();
            this.tbOuterRingThickness = new RadialMenuProperties.TrackBarWithLabel();
            this.tbHeight = new RadialMenuProperties.TrackBarWithLabel();
            this.tbWidth = new RadialMenuProperties.TrackBarWithLabel();
            this.ultraRadialMenu1 = new Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu(this.components);
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).BeginInit();
            this.splitContainer1.Panel1.SuspendLayout();
            this.splitContainer1.Panel2.SuspendLayout();
            this.splitContainer1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).BeginInit();
            this.splitContainer2.Panel1.SuspendLayout();
            this.splitContainer2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            this.SuspendLayout();
            resources.ApplyResources(this.splitContainer1, "splitContainer1");
            this.splitContainer1.Name = "splitContainer1";
            //
            // splitContainer1.Panel1
            //
            this.splitContainer1.Panel1.Controls.Add(this.lblSampleDescription);
            //
            // splitContainer1.Panel2
            //
            this.splitContainer1.Panel2.Controls.Add(this.splitContainer2);
            resources.ApplyResources(this.lblSampleDescription, "lblSampleDescription");
            this.lblSampleDescription.Name = "lblSampleDescription";
            resources.ApplyResources(this.splitContainer2, "splitContainer2");
            this.splitContainer2.Name = "splitContainer2";
            //
            // splitContainer2.Panel1
            //
            this.splitContainer2.Panel1.Controls.Add(this.tbRangeTotalValue);
            this.splitContainer2.Panel1.Controls.Add(this.tbWedgeSpace);
            this.splitContainer2.Panel1.Controls.Add(this.tbWedgeCount);
            this.splitContainer2.Panel1.Controls.Add(this.tbRotationInDegrees);
            this.splitContainer2.Panel1.Controls.Add(this.tbRotationInPercentage);
            this.splitContainer2.Panel1.Controls.Add(this.tbOuterRingThickness);
            this.splitContainer2.Panel1.Controls.Add(this.tbHeight);
            this.splitContainer2.Panel1.Controls.Add(this.tbWidth);
            //
            // splitContainer2.Panel2
            //
            this.splitContainer2.Panel2.BackColor = System.Drawing.Color.White;
            //
            // tbRangeTotalValue
            //
            this.tbRangeTotalValue.LargeChange = 5;
            resources.ApplyResources(this.tbRangeTotalValue, "tbRangeTotalValue");
            this.tbRangeTotalValue.MaxValue = 48;
            this.tbRangeTotalValue.MinValue = 8;
            this.tbRangeTotalValue.Name = "tbRangeTotalValue";
            this.tbRangeTotalValue.SmallChange = 1;
            this.tbRangeTotalValue.Value = 12;
            this.tbRangeTotalValue.ValueChanged += new System.EventHandler(this.TbRangeTotalValueValueChanged);
            //
            // tbWedgeSpace
            //
            this.tbWedgeSpace.LargeChange = 5;
            resources.ApplyResources(this.tbWedgeSpace, "tbWedgeSpace");
            this.tbWedgeSpace.MaxValue = 20;
            this.tbWedgeSpace.MinValue = 0;
            this.tbWedgeSpace.Name = "tbWedgeSpace";
            this.tbWedgeSpace.SmallChange = 1;
            this.tbWedgeSpace.Value = 1;
            this.tbWedgeSpace.ValueChanged += new System.EventHandler(this.TbWedgeSpaceValueChanged);
            //
            // tbWedgeCount
            //
            this.tbWedgeCount.LargeChange = 5;
            resources.ApplyResources(this.tbWedgeCount, "tbWedgeCount");
            this.tbWedgeCount.MaxValue = 36;
            this.tbWedgeCount.MinValue = 2;
            this.tbWedgeCount.Name = "tbWedgeCount";
            this.tbWedgeCount.SmallChange = 1;
            this.tbWedgeCount.Value = 8;
            this.tbWedgeCount.ValueChanged += new System.EventHandler(this.TbWedgeCountValueChanged);
            //
            // tbRotationInDegrees
            //
            this.tbRotationInDegrees.LargeChange = 5;
            resources.ApplyResources(this.tbRotationInDegrees, "tbRotationInDegrees");
            this.tbRotationInDegrees.MaxValue = 360;
            this.tbRotationInDegrees.MinValue = -360;
            this.tbRotationInDegrees.Name = "tbRotationInDegrees";
            this.tbRotationInDegrees.SmallChange = 1;
            this.tbRotationInDegrees.Value = 0;
            this.tbRotationInDegrees.ValueChanged += new System.EventHandler(this.TbRotationDegreeValueChanged);
            //
            // tbRotationInPercentage
            //
            this.tbRotationInPercentage.LargeChange = 5;
            resources.ApplyResources(this.tbRotationInPercentage, "tbRotationInPercentage");
            this.tbRotationInPercentage.MaxValue = 300;
            this.tbRotationInPercentage.MinValue = -300;
            this.tbRotationInPercentage.Name = "tbRotationInPercentage";
            this.tbRotationInPercentage.SmallChange = 1;
            this.tbRotationInPercentage.Value = -50;
            this.tbRotationInPercentage.ValueChanged += new System.EventHandler(this.TbRotationPercentageValueChanged);
            //
            // tbOuterRingThickness
            //
            this.tbOuterRingThickness.LargeChange = 5;
            resources.ApplyResources(this.tbOuterRingThickness, "tbOuterRingThickness");
            this.tbOuterRingThickness.MaxValue = 50;
            this.tbOuterRingThickness.MinValue = 5;
            this.tbOuterRingThickness.Name = "tbOuterRingThickness";
            this.tbOuterRingThickness.SmallChange = 1;
            this.tbOuterRingThickness.Value = 25;
            this.tbOuterRingThickness.ValueChanged += new System.EventHandler(this.TbOuterRingValueChanged);
            //
            // tbHeight
            //
            this.tbHeight.LargeChange = 5;
            resources.ApplyResources(this.tbHeight, "tbHeight");
            this.tbHeight.MaxValue = 500;
            this.tbHeight.MinValue = 100;
            this.tbHeight.Name = "tbHeight";
            this.tbHeight.SmallChange = 1;
            this.tbHeight.Value = 265;
            this.tbHeight.ValueChanged += new System.EventHandler(this.TbHeightValueChanged);
            //
            // tbWidth
            //
            this.tbWidth.LargeChange = 5;
            resources.ApplyResources(this.tbWidth, "tbWidth");
            this.tbWidth.MaxValue = 500;
            this.tbWidth.MinValue = 100;
            this.tbWidth.Name = "tbWidth";
            this.tbWidth.SmallChange = 1;
            this.tbWidth.Value = 265;
            this.tbWidth.ValueChanged += new System.EventHandler(this.TbWidthValueChanged);
            //
            // ultraRadialMenu1
            //
            this.ultraRadialMenu1.OwningControl = this;
            //
            // ultraTouchProvider1
            //
            this.ultraTouchProvider1.ContainingControl = this;
            //
            // Form1
            //
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.splitContainer1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1Load);
            this.Move += new System.EventHandler(this.Form1Move);
            this.Resize += new System.EventHandler(this.Form1Resize);
            this.splitContainer1.Panel1.ResumeLayout(false);
            this.splitContainer1.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer1)).EndInit();
            this.splitContainer1.ResumeLayout(false);
            this.splitContainer2.Panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainer2)).EndInit();
            this.splitContainer2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraRadialMenu1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.SplitContainer splitContainer1;
        private Infragistics.Win.UltraWinRadialMenu.UltraRadialMenu ultraRadialMenu1;
        private System.Windows.Forms.SplitContainer splitContainer2;
        private TrackBarWithLabel tbHeight;
        private TrackBarWithLabel tbWidth;
        private TrackBarWithLabel tbWedgeSpace;
        private TrackBarWithLabel tbWedgeCount;
        private TrackBarWithLabel tbRotationInDegrees;
        private TrackBarWithLabel tbRotationInPercentage;
        private TrackBarWithLabel tbOuterRingThickness;
        private TrackBarWithLabel tbRangeTotalValue;
        private Infragistics.Win.Misc.UltraLabel lblSampleDescription;
        private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;
    }
}
