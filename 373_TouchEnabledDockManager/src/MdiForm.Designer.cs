namespace TouchEnabledDockManager
{
    partial class MdiForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose( bool disposing )
        {
            if( disposing && ( components != null ) )
            {
                components.Dispose();
            }
            base.Dispose( disposing );
        }

		private Infragistics.Win.Touch.UltraTouchProvider ultraTouchProvider1;

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MdiForm));
			this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraTouchProvider1
			// 
			this.ultraTouchProvider1.ContainingControl = ( (System.Windows.Forms.ContainerControl)( this ) );
			// 
			// MdiForm
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Name = "MdiForm";
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.OnPaint);
			((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
			this.ResumeLayout(false);

        }

        #endregion
    }
}
