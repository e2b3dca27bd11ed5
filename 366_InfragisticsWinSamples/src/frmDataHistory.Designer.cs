namespace Infragistics.Win.Samples
{
    partial class frmDataHistory
    {
        private System.ComponentModel.IContainer components = null;
        private Infragistics.Win.UltraWinListView.UltraListView ultraListView1;

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmDataHistory));
            this.ultraListView1 = new Infragistics.Win.UltraWinListView.UltraListView();
            ((System.ComponentModel.ISupportInitialize)(this.ultraListView1)).BeginInit();
            this.SuspendLayout();
            // ultraListView1
            resources.ApplyResources(this.ultraListView1, "ultraListView1");
            this.ultraListView1.Name = "ultraListView1";
            // frmDataHistory
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.ultraListView1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmDataHistory";
            ((System.ComponentModel.ISupportInitialize)(this.ultraListView1)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
