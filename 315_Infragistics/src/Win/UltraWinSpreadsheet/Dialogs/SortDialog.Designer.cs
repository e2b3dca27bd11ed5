namespace Infragistics.Win.UltraWinSpreadsheet.Dialogs
{
    partial class SortDialog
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
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SortDialog));
            this.btnCancel = new System.Windows.Forms.Button();
            this.btnOK = new System.Windows.Forms.Button();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.btnDeleteLevel = new System.Windows.Forms.Button();
            this.btnMoveDown = new System.Windows.Forms.Button();
            this.chkDataHasHeaders = new System.Windows.Forms.CheckBox();
            this.tlpLabels = new System.Windows.Forms.TableLayoutPanel();
            this.lblOrder = new System.Windows.Forms.Label();
            this.lblSortOn = new System.Windows.Forms.Label();
            this.lblColumn = new System.Windows.Forms.Label();
            this.pnlLevels = new System.Windows.Forms.Panel();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.btnOptions = new System.Windows.Forms.Button();
            this.btnMoveUp = new System.Windows.Forms.Button();
            this.btnCopyLevel = new System.Windows.Forms.Button();
            this.btnAddLevel = new System.Windows.Forms.Button();
            this.tlpLabels.SuspendLayout();
            this.pnlLevels.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = ((System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right));
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Location = new System.Drawing.Point(672, 198);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(73, 23);
            this.btnCancel.TabIndex = 1;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;
            // 
            // btnOK
            // 
            this.btnOK.Anchor = ((System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right));
            this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOK.Location = new System.Drawing.Point(593, 198);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(73, 23);
            this.btnOK.TabIndex = 0;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            this.imageList1.Images.SetKeyName(0, "AddLevel.png");
            this.imageList1.Images.SetKeyName(1, "ArrowDown.png");
            this.imageList1.Images.SetKeyName(2, "ArrowUp.png");
            this.imageList1.Images.SetKeyName(3, "CopyLevel.png");
            this.imageList1.Images.SetKeyName(4, "DeleteLevel.png");
            // 
            // btnDeleteLevel
            // 
            this.btnDeleteLevel.AutoSize = true;
            this.btnDeleteLevel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnDeleteLevel.ImageKey = "DeleteLevel.png";
            this.btnDeleteLevel.ImageList = this.imageList1;
            this.btnDeleteLevel.Location = new System.Drawing.Point(92, 3);
            this.btnDeleteLevel.Name = "btnDeleteLevel";
            this.btnDeleteLevel.Size = new System.Drawing.Size(98, 24);
            this.btnDeleteLevel.TabIndex = 3;
            this.btnDeleteLevel.Text = "Delete Level";
            this.btnDeleteLevel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnDeleteLevel.UseVisualStyleBackColor = true;
            this.btnDeleteLevel.Click += new System.EventHandler(this.btnDeleteLevel_Click);
            // 
            // btnMoveDown
            // 
            this.btnMoveDown.AutoSize = true;
            this.btnMoveDown.ImageKey = "ArrowDown.png";
            this.btnMoveDown.ImageList = this.imageList1;
            this.btnMoveDown.Location = new System.Drawing.Point(322, 3);
            this.btnMoveDown.Name = "btnMoveDown";
            this.btnMoveDown.Size = new System.Drawing.Size(22, 24);
            this.btnMoveDown.TabIndex = 6;
            this.btnMoveDown.UseVisualStyleBackColor = true;
            this.btnMoveDown.Click += new System.EventHandler(this.btnMoveDown_Click);
            // 
            // chkDataHasHeaders
            // 
            this.chkDataHasHeaders.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.chkDataHasHeaders.AutoSize = true;
            this.chkDataHasHeaders.Location = new System.Drawing.Point(608, 3);
            this.chkDataHasHeaders.Name = "chkDataHasHeaders";
            this.chkDataHasHeaders.Size = new System.Drawing.Size(125, 17);
            this.chkDataHasHeaders.TabIndex = 8;
            this.chkDataHasHeaders.Text = "My data has headers";
            this.chkDataHasHeaders.UseVisualStyleBackColor = true;
            this.chkDataHasHeaders.CheckedChanged += new System.EventHandler(this.chkDataHasHeaders_CheckedChanged);
            // 
            // tlpLabels
            // 
            this.tlpLabels.AutoSize = true;
            this.tlpLabels.ColumnCount = 3;
            this.tlpLabels.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tlpLabels.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25F));
            this.tlpLabels.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.tlpLabels.Controls.Add(this.lblOrder, 2, 0);
            this.tlpLabels.Controls.Add(this.lblSortOn, 1, 0);
            this.tlpLabels.Controls.Add(this.lblColumn, 0, 0);
            this.tlpLabels.Dock = System.Windows.Forms.DockStyle.Top;
            this.tlpLabels.Location = new System.Drawing.Point(0, 0);
            this.tlpLabels.Name = "tlpLabels";
            this.tlpLabels.RowCount = 2;
            this.tlpLabels.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpLabels.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpLabels.Size = new System.Drawing.Size(734, 13);
            this.tlpLabels.TabIndex = 20;
            // 
            // lblOrder
            // 
            this.lblOrder.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblOrder.AutoSize = true;
            this.lblOrder.Location = new System.Drawing.Point(369, 0);
            this.lblOrder.Name = "lblOrder";
            this.lblOrder.Size = new System.Drawing.Size(362, 13);
            this.lblOrder.TabIndex = 2;
            this.lblOrder.Text = "Order";
            // 
            // lblSortOn
            // 
            this.lblSortOn.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSortOn.AutoSize = true;
            this.lblSortOn.Location = new System.Drawing.Point(186, 0);
            this.lblSortOn.Name = "lblSortOn";
            this.lblSortOn.Size = new System.Drawing.Size(177, 13);
            this.lblSortOn.TabIndex = 1;
            this.lblSortOn.Text = "Sort On";
            // 
            // lblColumn
            // 
            this.lblColumn.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lblColumn.AutoSize = true;
            this.lblColumn.Location = new System.Drawing.Point(3, 0);
            this.lblColumn.Name = "lblColumn";
            this.lblColumn.Size = new System.Drawing.Size(177, 13);
            this.lblColumn.TabIndex = 0;
            this.lblColumn.Text = "Column";
            // 
            // pnlLevels
            // 
            this.pnlLevels.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlLevels.AutoScroll = true;
            this.pnlLevels.BackColor = System.Drawing.SystemColors.Window;
            this.pnlLevels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnlLevels.Controls.Add(this.tlpLabels);
            this.pnlLevels.Location = new System.Drawing.Point(8, 45);
            this.pnlLevels.Name = "pnlLevels";
            this.pnlLevels.Size = new System.Drawing.Size(736, 147);
            this.pnlLevels.TabIndex = 9;
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tableLayoutPanel1.ColumnCount = 7;
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tableLayoutPanel1.Controls.Add(this.btnOptions, 5, 0);
            this.tableLayoutPanel1.Controls.Add(this.btnMoveUp, 3, 0);
            this.tableLayoutPanel1.Controls.Add(this.chkDataHasHeaders, 6, 0);
            this.tableLayoutPanel1.Controls.Add(this.btnCopyLevel, 2, 0);
            this.tableLayoutPanel1.Controls.Add(this.btnAddLevel, 0, 0);
            this.tableLayoutPanel1.Controls.Add(this.btnDeleteLevel, 1, 0);
            this.tableLayoutPanel1.Controls.Add(this.btnMoveDown, 4, 0);
            this.tableLayoutPanel1.Location = new System.Drawing.Point(9, 12);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            this.tableLayoutPanel1.RowCount = 1;
            this.tableLayoutPanel1.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tableLayoutPanel1.Size = new System.Drawing.Size(736, 34);
            this.tableLayoutPanel1.TabIndex = 10;
            // 
            // btnOptions
            // 
            this.btnOptions.AutoSize = true;
            this.btnOptions.Location = new System.Drawing.Point(350, 3);
            this.btnOptions.Name = "btnOptions";
            this.btnOptions.Size = new System.Drawing.Size(92, 24);
            this.btnOptions.TabIndex = 8;
            this.btnOptions.Text = "Options...";
            this.btnOptions.UseVisualStyleBackColor = true;
            this.btnOptions.Click += new System.EventHandler(this.btnOptions_Click);
            // 
            // btnMoveUp
            // 
            this.btnMoveUp.AutoSize = true;
            this.btnMoveUp.ImageKey = "ArrowUp.png";
            this.btnMoveUp.ImageList = this.imageList1;
            this.btnMoveUp.Location = new System.Drawing.Point(294, 3);
            this.btnMoveUp.Name = "btnMoveUp";
            this.btnMoveUp.Size = new System.Drawing.Size(22, 24);
            this.btnMoveUp.TabIndex = 6;
            this.btnMoveUp.UseVisualStyleBackColor = true;
            this.btnMoveUp.Click += new System.EventHandler(this.btnMoveUp_Click);
            // 
            // btnCopyLevel
            // 
            this.btnCopyLevel.AutoSize = true;
            this.btnCopyLevel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnCopyLevel.ImageKey = "CopyLevel.png";
            this.btnCopyLevel.ImageList = this.imageList1;
            this.btnCopyLevel.Location = new System.Drawing.Point(196, 3);
            this.btnCopyLevel.Name = "btnCopyLevel";
            this.btnCopyLevel.Size = new System.Drawing.Size(92, 24);
            this.btnCopyLevel.TabIndex = 5;
            this.btnCopyLevel.Text = "Copy Level";
            this.btnCopyLevel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnCopyLevel.UseVisualStyleBackColor = true;
            this.btnCopyLevel.Click += new System.EventHandler(this.btnCopyLevel_Click);
            // 
            // btnAddLevel
            // 
            this.btnAddLevel.AutoSize = true;
            this.btnAddLevel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnAddLevel.ImageKey = "AddLevel.png";
            this.btnAddLevel.ImageList = this.imageList1;
            this.btnAddLevel.Location = new System.Drawing.Point(3, 3);
            this.btnAddLevel.Name = "btnAddLevel";
            this.btnAddLevel.Size = new System.Drawing.Size(83, 24);
            this.btnAddLevel.TabIndex = 3;
            this.btnAddLevel.Text = "Add Level";
            this.btnAddLevel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnAddLevel.UseVisualStyleBackColor = true;
            this.btnAddLevel.Click += new System.EventHandler(this.btnAddLevel_Click);
            // 
            // SortDialog
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new System.Drawing.Size(750, 229);
            this.Controls.Add(this.tableLayoutPanel1);
            this.Controls.Add(this.pnlLevels);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow;
            this.KeyPreview = true;
            this.MinimumSize = new System.Drawing.Size(670, 268);
            this.Name = "SortDialog";
            this.Text = "Sort";
            this.tlpLabels.ResumeLayout(false);
            this.tlpLabels.PerformLayout();
            this.pnlLevels.ResumeLayout(false);
            this.pnlLevels.PerformLayout();
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion

        private System.Windows.Forms.Button btnCancel;
        private System.Windows.Forms.Button btnOK;
        private System.Windows.Forms.Button btnDeleteLevel;
        private System.Windows.Forms.Button btnMoveDown;
        private System.Windows.Forms.CheckBox chkDataHasHeaders;
        private System.Windows.Forms.TableLayoutPanel tlpLabels;
        private System.Windows.Forms.Label lblOrder;
        private System.Windows.Forms.Label lblSortOn;
        private System.Windows.Forms.Label lblColumn;
        private System.Windows.Forms.Panel pnlLevels;
        private System.Windows.Forms.ToolTip toolTip1;
        private System.Windows.Forms.ImageList imageList1;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
        private System.Windows.Forms.Button btnOptions;
        private System.Windows.Forms.Button btnMoveUp;
        private System.Windows.Forms.Button btnCopyLevel;
        private System.Windows.Forms.Button btnAddLevel;
    }
}
