namespace RadialMenuProperties
{
    partial class TrackBarWithLabel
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TrackBarWithLabel));
            this.lblText = new System.Windows.Forms.Label();
            this.lblValue = new System.Windows.Forms.Label();
            this.ultraTrackBar1 = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTrackBar1)).BeginInit();
            this.SuspendLayout();
            //
            // lblText
            //
            resources.ApplyResources(this.lblText, "lblText");
            this.lblText.Name = "lblText";
            //
            // lblValue
            //
            resources.ApplyResources(this.lblValue, "lblValue");
            this.lblValue.Name = "lblValue";
            //
            // ultraTrackBar1
            //
            resources.ApplyResources(this.ultraTrackBar1, "ultraTrackBar1");
            this.ultraTrackBar1.MaxValue = 50;
            this.ultraTrackBar1.MinValue = -1;
            this.ultraTrackBar1.Name = "ultraTrackBar1";
            this.ultraTrackBar1.Value = -1;
            this.ultraTrackBar1.ValueObject = -1;
            this.ultraTrackBar1.ValueChanged += new System.EventHandler(this.UltraTrackBar1ValueChanged);
            //
            // TrackBarWithLabel
            //
            this.Controls.Add(this.lblText);
            this.Controls.Add(this.lblValue);
            this.Controls.Add(this.ultraTrackBar1);
            this.Name = "TrackBarWithLabel";
            resources.ApplyResources(this, "$this");
            ((System.ComponentModel.ISupportInitialize)(this.ultraTrackBar1)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        private System.Windows.Forms.Label lblText;
        private System.Windows.Forms.Label lblValue;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar ultraTrackBar1;
    }
}
