#pragma warning disable 1591
namespace faceOut
{
public partial class StylePopUp : System.Windows.Forms.Form
{
	
	// Form overrides dispose to clean up the component list.
	[System.Diagnostics.DebuggerNonUserCode()]
	protected override void Dispose(bool disposing)
	{
		if (disposing && components != null)
			components.Dispose();
		base.Dispose(disposing);
	}
	
	// Required by the Windows Form Designer
	private System.ComponentModel.IContainer components;
	
	// NOTE: The following procedure is required by the Windows Form Designer
	// It can be modified using the Windows Form Designer.  
	// Do not modify it using the code editor.
	[System.Diagnostics.DebuggerStepThrough()]
	private void InitializeComponent()
	{
        this.components = new System.ComponentModel.Container();
        Infragistics.Win.UltraWinListView.BorderMarginUIEffect ultraListViewScalableImageCheckboxUIElement3_BorderMarginUIEffect = new Infragistics.Win.UltraWinListView.BorderMarginUIEffect();
        System.Windows.Forms.ToolStripSeparator toolStripMenuItem11;
        this.styleMenuStrip = new System.Windows.Forms.ContextMenuStrip(this.components);
        this.toolStripMenuItem3 = new System.Windows.Forms.ToolStripMenuItem();
        toolStripMenuItem11 = new System.Windows.Forms.ToolStripSeparator();
        this.styleMenuStrip.SuspendLayout();
        this.SuspendLayout();
        // 
        // styleMenuStrip
        // 
        this.styleMenuStrip.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.toolStripMenuItem3});
        this.styleMenuStrip.Name = "styleMenuStrip";
        this.styleMenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional;
        this.styleMenuStrip.Size = new System.Drawing.Size(166, 32);
        this.styleMenuStrip.Opening += new System.ComponentModel.CancelEventHandler(this.styleMenuStrip_Opening);
        // 
        // toolStripMenuItem3
        // 
        this.toolStripMenuItem3.Name = "toolStripMenuItem3";
        this.toolStripMenuItem3.Size = new System.Drawing.Size(165, 22);
        this.toolStripMenuItem3.Text = global::faceOut.Properties.Resources.remStyleMenuItem;
        this.toolStripMenuItem3.Click += new System.EventHandler(this.toolStripMenuItem3_Click);
        // 
        // toolStripMenuItem11
        // 
        toolStripMenuItem11.Name = "toolStripMenuItem11";
        toolStripMenuItem11.Size = new System.Drawing.Size(219, 6);
        // 
        // StylePopUp
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(237, 329);
        this.Cursor = System.Windows.Forms.Cursors.Default;
        this.MaximizeBox = false;
        this.MinimizeBox = false;
        this.Name = "StylePopUp";
        this.ShowInTaskbar = false;
        this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide;
        this.Text = global::faceOut.Properties.Resources.StyleSelectorTitle;
        this.styleMenuStrip.ResumeLayout(false);
        this.ResumeLayout(false);

	}
    internal System.Windows.Forms.ContextMenuStrip styleMenuStrip;
    internal System.Windows.Forms.ToolStripMenuItem toolStripMenuItem3;
}

}

#pragma warning restore 1591
