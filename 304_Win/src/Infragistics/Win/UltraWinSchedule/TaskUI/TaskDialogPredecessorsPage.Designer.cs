namespace Infragistics.Win.UltraWinSchedule.TaskUI
{
    partial class TaskDialogPredecessorsPage
    {
        #region Auto-Generated Region

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        [System.Diagnostics.DebuggerStepThrough]
        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        [System.Diagnostics.DebuggerStepThrough]
#pragma warning disable 1591
        private void InitializeComponent()
        {
            this.lblPredecessors = new Infragistics.Win.Misc.UltraLabel();
            this.gridPredecessors = new Infragistics.Win.UltraWinGrid.UltraGrid();
            ((System.ComponentModel.ISupportInitialize)(this.gridPredecessors)).BeginInit();
            this.SuspendLayout();
            // 
            // lblPredecessors
            // 
            this.lblPredecessors.Location = new System.Drawing.Point(17, 11);
            this.lblPredecessors.Name = "lblPredecessors";
            this.lblPredecessors.Size = new System.Drawing.Size(79, 17);
            this.lblPredecessors.TabIndex = 26;
            this.lblPredecessors.Text = "Predecessors:";
            // 
            // gridPredecessors
            // 
            this.gridPredecessors.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            this.gridPredecessors.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.gridPredecessors.Location = new System.Drawing.Point(17, 25);
            this.gridPredecessors.Name = "gridPredecessors";
            this.gridPredecessors.Size = new System.Drawing.Size(600, 235);
            this.gridPredecessors.TabIndex = 27;
            this.gridPredecessors.Error += new Infragistics.Win.UltraWinGrid.ErrorEventHandler(this.gridPredecessors_Error);
            this.gridPredecessors.BeforeCellDeactivate += new System.ComponentModel.CancelEventHandler(this.gridPredecessors_BeforeCellDeactivate);
            this.gridPredecessors.AfterCellActivate += new System.EventHandler(this.gridPredecessors_AfterCellActivate);
            this.gridPredecessors.Leave += new System.EventHandler(this.gridPredecessors_Leave);
            this.gridPredecessors.AfterCellListCloseUp += new Infragistics.Win.UltraWinGrid.CellEventHandler(this.gridPredecessors_AfterCellListCloseUp);
            this.gridPredecessors.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.gridPredecessors_InitializeLayout);
            this.gridPredecessors.CellChange += new Infragistics.Win.UltraWinGrid.CellEventHandler(this.gridPredecessors_CellChange);            
            // 
            // TaskDialogPredecessorsPage
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.gridPredecessors);
            this.Controls.Add(this.lblPredecessors);
            this.Name = "TaskDialogPredecessorsPage";
            this.Size = new System.Drawing.Size(630, 260);
            ((System.ComponentModel.ISupportInitialize)(this.gridPredecessors)).EndInit();
            this.ResumeLayout(false);

        }
#pragma warning restore 1591
        #endregion //Auto-Generated Region

        private System.ComponentModel.IContainer components;
        private Infragistics.Win.Misc.UltraLabel lblPredecessors;
        private Infragistics.Win.UltraWinGrid.UltraGrid gridPredecessors;        
    }
}
