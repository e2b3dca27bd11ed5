namespace Infragistics.Guidance.Documents
{
    partial class Main : System.Windows.Forms.Form
    {
            /// <summary>
            /// Necessary for the Windows Form Designer
            /// </summary>
            private System.ComponentModel.IContainer components = null;

            /// <summary>
            /// Clean up any resources being used.
            /// </summary>
            protected override void Dispose(bool disposing)
            {
                if (disposing && components != null)
                {
                    components.Dispose();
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Main));
            this.Attachments = new System.Windows.Forms.Button();
            this.flowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
            this.Callback = new System.Windows.Forms.Button();
            this.Canvas = new System.Windows.Forms.Button();
            this.Condition = new System.Windows.Forms.Button();
            this.ContainerReport = new System.Windows.Forms.Button();
            this.Converters = new System.Windows.Forms.Button();
            this.CustomProperties = new System.Windows.Forms.Button();
            this.Encryption = new System.Windows.Forms.Button();
            this.FileBuffer = new System.Windows.Forms.Button();
            this.Flow = new System.Windows.Forms.Button();
            this.FontEmbedding = new System.Windows.Forms.Button();
            this.Grid = new System.Windows.Forms.Button();
            this.Grouping = new System.Windows.Forms.Button();
            this.Hyperlinks = new System.Windows.Forms.Button();
            this.Images = new System.Windows.Forms.Button();
            this.LightweightElements = new System.Windows.Forms.Button();
            this.List = new System.Windows.Forms.Button();
            this.LoadXML = new System.Windows.Forms.Button();
            this.LocalFonts = new System.Windows.Forms.Button();
            this.MetafileImage = new System.Windows.Forms.Button();
            this.Patterns = new System.Windows.Forms.Button();
            this.Printing = new System.Windows.Forms.Button();
            this.Bands = new System.Windows.Forms.Button();
            this.RichContent = new System.Windows.Forms.Button();
            this.Rotator = new System.Windows.Forms.Button();
            this.RuledLine = new System.Windows.Forms.Button();
            this.Sections = new System.Windows.Forms.Button();
            this.Segments = new System.Windows.Forms.Button();
            this.Shapes = new System.Windows.Forms.Button();
            this.Signature = new System.Windows.Forms.Button();
            this.Site = new System.Windows.Forms.Button();
            this.Table = new System.Windows.Forms.Button();
            this.TextButton = new System.Windows.Forms.Button();
            this.Thumbnails = new System.Windows.Forms.Button();
            this.Tree = new System.Windows.Forms.Button();
            this.ViewerPreferences = new System.Windows.Forms.Button();
            this.Invoice = new System.Windows.Forms.Button();
            this.flowLayoutPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // Attachments
            // 
            resources.ApplyResources(this.Attachments, "Attachments");
            this.Attachments.Name = "Attachments";
            this.Attachments.UseVisualStyleBackColor = true;
            this.Attachments.Click += new System.EventHandler(this.Attachments_Click);
            // 
            // flowLayoutPanel1
            // 
            this.flowLayoutPanel1.Controls.Add(this.Attachments);
            this.flowLayoutPanel1.Controls.Add(this.Callback);
            this.flowLayoutPanel1.Controls.Add(this.Canvas);
            this.flowLayoutPanel1.Controls.Add(this.Condition);
            this.flowLayoutPanel1.Controls.Add(this.ContainerReport);
            this.flowLayoutPanel1.Controls.Add(this.Converters);
            this.flowLayoutPanel1.Controls.Add(this.CustomProperties);
            this.flowLayoutPanel1.Controls.Add(this.Encryption);
            this.flowLayoutPanel1.Controls.Add(this.FileBuffer);
            this.flowLayoutPanel1.Controls.Add(this.Flow);
            this.flowLayoutPanel1.Controls.Add(this.FontEmbedding);
            this.flowLayoutPanel1.Controls.Add(this.Grid);
            this.flowLayoutPanel1.Controls.Add(this.Grouping);
            this.flowLayoutPanel1.Controls.Add(this.Hyperlinks);
            this.flowLayoutPanel1.Controls.Add(this.Images);
            this.flowLayoutPanel1.Controls.Add(this.LightweightElements);
            this.flowLayoutPanel1.Controls.Add(this.List);
            this.flowLayoutPanel1.Controls.Add(this.LoadXML);
            this.flowLayoutPanel1.Controls.Add(this.LocalFonts);
            this.flowLayoutPanel1.Controls.Add(this.MetafileImage);
            this.flowLayoutPanel1.Controls.Add(this.Patterns);
            this.flowLayoutPanel1.Controls.Add(this.Printing);
            this.flowLayoutPanel1.Controls.Add(this.Bands);
            this.flowLayoutPanel1.Controls.Add(this.RichContent);
            this.flowLayoutPanel1.Controls.Add(this.Rotator);
            this.flowLayoutPanel1.Controls.Add(this.RuledLine);
            this.flowLayoutPanel1.Controls.Add(this.Sections);
            this.flowLayoutPanel1.Controls.Add(this.Segments);
            this.flowLayoutPanel1.Controls.Add(this.Shapes);
            this.flowLayoutPanel1.Controls.Add(this.Signature);
            this.flowLayoutPanel1.Controls.Add(this.Site);
            this.flowLayoutPanel1.Controls.Add(this.Table);
            this.flowLayoutPanel1.Controls.Add(this.TextButton);
            this.flowLayoutPanel1.Controls.Add(this.Thumbnails);
            this.flowLayoutPanel1.Controls.Add(this.Tree);
            this.flowLayoutPanel1.Controls.Add(this.ViewerPreferences);
            this.flowLayoutPanel1.Controls.Add(this.Invoice);
            resources.ApplyResources(this.flowLayoutPanel1, "flowLayoutPanel1");
            this.flowLayoutPanel1.Name = "flowLayoutPanel1";
            // 
            // Callback
            // 
            resources.ApplyResources(this.Callback, "Callback");
            this.Callback.Name = "Callback";
            this.Callback.UseVisualStyleBackColor = true;
            this.Callback.Click += new System.EventHandler(this.Callback_Click);
            // 
            // Canvas
            // 
            resources.ApplyResources(this.Canvas, "Canvas");
            this.Canvas.Name = "Canvas";
            this.Canvas.UseVisualStyleBackColor = true;
            this.Canvas.Click += new System.EventHandler(this.Canvas_Click);
            // 
            // Condition
            // 
            resources.ApplyResources(this.Condition, "Condition");
            this.Condition.Name = "Condition";
            this.Condition.UseVisualStyleBackColor = true;
            this.Condition.Click += new System.EventHandler(this.Condition_Click);
            // 
            // ContainerReport
            // 
            resources.ApplyResources(this.ContainerReport, "ContainerReport");
            this.ContainerReport.Name = "ContainerReport";
            this.ContainerReport.UseVisualStyleBackColor = true;
            this.ContainerReport.Click += new System.EventHandler(this.ContainerReport_Click);
            // 
            // Converters
            // 
            resources.ApplyResources(this.Converters, "Converters");
            this.Converters.Name = "Converters";
            this.Converters.UseVisualStyleBackColor = true;
            this.Converters.Click += new System.EventHandler(this.Converters_Click);
            // 
            // CustomProperties
            // 
            resources.ApplyResources(this.CustomProperties, "CustomProperties");
            this.CustomProperties.Name = "CustomProperties";
            this.CustomProperties.UseVisualStyleBackColor = true;
            this.CustomProperties.Click += new System.EventHandler(this.CustomProperties_Click);
            // 
            // Encryption
            // 
            resources.ApplyResources(this.Encryption, "Encryption");
            this.Encryption.Name = "Encryption";
            this.Encryption.UseVisualStyleBackColor = true;
            this.Encryption.Click += new System.EventHandler(this.Encryption_Click);
            // 
            // FileBuffer
            // 
            resources.ApplyResources(this.FileBuffer, "FileBuffer");
            this.FileBuffer.Name = "FileBuffer";
            this.FileBuffer.UseVisualStyleBackColor = true;
            this.FileBuffer.Click += new System.EventHandler(this.FileBuffer_Click);
            // 
            // Flow
            // 
            resources.ApplyResources(this.Flow, "Flow");
            this.Flow.Name = "Flow";
            this.Flow.UseVisualStyleBackColor = true;
            this.Flow.Click += new System.EventHandler(this.Flow_Click);
            // 
            // FontEmbedding
            // 
            resources.ApplyResources(this.FontEmbedding, "FontEmbedding");
            this.FontEmbedding.Name = "FontEmbedding";
            this.FontEmbedding.UseVisualStyleBackColor = true;
            this.FontEmbedding.Click += new System.EventHandler(this.FontEmbedding_Click);
            // 
            // Grid
            // 
            resources.ApplyResources(this.Grid, "Grid");
            this.Grid.Name = "Grid";
            this.Grid.UseVisualStyleBackColor = true;
            this.Grid.Click += new System.EventHandler(this.Grid_Click);
            // 
            // Grouping
            // 
            resources.ApplyResources(this.Grouping, "Grouping");
            this.Grouping.Name = "Grouping";
            this.Grouping.UseVisualStyleBackColor = true;
            this.Grouping.Click += new System.EventHandler(this.Grouping_Click);
            // 
            // Hyperlinks
            // 
            resources.ApplyResources(this.Hyperlinks, "Hyperlinks");
            this.Hyperlinks.Name = "Hyperlinks";
            this.Hyperlinks.UseVisualStyleBackColor = true;
            this.Hyperlinks.Click += new System.EventHandler(this.Hyperlinks_Click);
            // 
            // Images
            // 
            resources.ApplyResources(this.Images, "Images");
            this.Images.Name = "Images";
            this.Images.UseVisualStyleBackColor = true;
            this.Images.Click += new System.EventHandler(this.Images_Click);
            // 
            // LightweightElements
            // 
            resources.ApplyResources(this.LightweightElements, "LightweightElements");
            this.LightweightElements.Name = "LightweightElements";
            this.LightweightElements.UseVisualStyleBackColor = true;
            this.LightweightElements.Click += new System.EventHandler(this.LightweightElements_Click);
            // 
            // List
            // 
            resources.ApplyResources(this.List, "List");
            this.List.Name = "List";
            this.List.UseVisualStyleBackColor = true;
            this.List.Click += new System.EventHandler(this.List_Click);
            // 
            // LoadXML
            // 
            resources.ApplyResources(this.LoadXML, "LoadXML");
            this.LoadXML.Name = "LoadXML";
            this.LoadXML.UseVisualStyleBackColor = true;
            this.LoadXML.Click += new System.EventHandler(this.LoadXML_Click);
            // 
            // LocalFonts
            // 
            resources.ApplyResources(this.LocalFonts, "LocalFonts");
            this.LocalFonts.Name = "LocalFonts";
            this.LocalFonts.UseVisualStyleBackColor = true;
            this.LocalFonts.Click += new System.EventHandler(this.LocalFonts_Click);
            // 
            // MetafileImage
            // 
            resources.ApplyResources(this.MetafileImage, "MetafileImage");
            this.MetafileImage.Name = "MetafileImage";
            this.MetafileImage.UseVisualStyleBackColor = true;
            this.MetafileImage.Click += new System.EventHandler(this.MetafileImage_Click);
            // 
            // Patterns
            // 
            resources.ApplyResources(this.Patterns, "Patterns");
            this.Patterns.Name = "Patterns";
            this.Patterns.UseVisualStyleBackColor = true;
            this.Patterns.Click += new System.EventHandler(this.Patterns_Click);
            // 
            // Printing
            // 
            resources.ApplyResources(this.Printing, "Printing");
            this.Printing.Name = "Printing";
            this.Printing.UseVisualStyleBackColor = true;
            this.Printing.Click += new System.EventHandler(this.Printing_Click);
            // 
            // Bands
            // 
            resources.ApplyResources(this.Bands, "Bands");
            this.Bands.Name = "Bands";
            this.Bands.UseVisualStyleBackColor = true;
            this.Bands.Click += new System.EventHandler(this.Bands_Click);
            // 
            // RichContent
            // 
            resources.ApplyResources(this.RichContent, "RichContent");
            this.RichContent.Name = "RichContent";
            this.RichContent.UseVisualStyleBackColor = true;
            this.RichContent.Click += new System.EventHandler(this.RichContent_Click);
            // 
            // Rotator
            // 
            resources.ApplyResources(this.Rotator, "Rotator");
            this.Rotator.Name = "Rotator";
            this.Rotator.UseVisualStyleBackColor = true;
            this.Rotator.Click += new System.EventHandler(this.Rotator_Click);
            // 
            // RuledLine
            // 
            resources.ApplyResources(this.RuledLine, "RuledLine");
            this.RuledLine.Name = "RuledLine";
            this.RuledLine.UseVisualStyleBackColor = true;
            this.RuledLine.Click += new System.EventHandler(this.RuledLine_Click);
            // 
            // Sections
            // 
            resources.ApplyResources(this.Sections, "Sections");
            this.Sections.Name = "Sections";
            this.Sections.UseVisualStyleBackColor = true;
            this.Sections.Click += new System.EventHandler(this.Sections_Click);
            // 
            // Segments
            // 
            resources.ApplyResources(this.Segments, "Segments");
            this.Segments.Name = "Segments";
            this.Segments.UseVisualStyleBackColor = true;
            this.Segments.Click += new System.EventHandler(this.Segments_Click);
            // 
            // Shapes
            // 
            resources.ApplyResources(this.Shapes, "Shapes");
            this.Shapes.Name = "Shapes";
            this.Shapes.UseVisualStyleBackColor = true;
            this.Shapes.Click += new System.EventHandler(this.Shapes_Click);
            // 
            // Signature
            // 
            resources.ApplyResources(this.Signature, "Signature");
            this.Signature.Name = "Signature";
            this.Signature.UseVisualStyleBackColor = true;
            this.Signature.Click += new System.EventHandler(this.Signature_Click);
            // 
            // Site
            // 
            resources.ApplyResources(this.Site, "Site");
            this.Site.Name = "Site";
            this.Site.UseVisualStyleBackColor = true;
            this.Site.Click += new System.EventHandler(this.Site_Click);
            // 
            // Table
            // 
            resources.ApplyResources(this.Table, "Table");
            this.Table.Name = "Table";
            this.Table.UseVisualStyleBackColor = true;
            this.Table.Click += new System.EventHandler(this.Table_Click);
            // 
            // TextButton
            // 
            resources.ApplyResources(this.TextButton, "TextButton");
            this.TextButton.Name = "TextButton";
            this.TextButton.UseVisualStyleBackColor = true;
            this.TextButton.Click += new System.EventHandler(this.TextButton_Click);
            // 
            // Thumbnails
            // 
            resources.ApplyResources(this.Thumbnails, "Thumbnails");
            this.Thumbnails.Name = "Thumbnails";
            this.Thumbnails.UseVisualStyleBackColor = true;
            this.Thumbnails.Click += new System.EventHandler(this.Thumbnails_Click);
            // 
            // Tree
            // 
            resources.ApplyResources(this.Tree, "Tree");
            this.Tree.Name = "Tree";
            this.Tree.UseVisualStyleBackColor = true;
            this.Tree.Click += new System.EventHandler(this.Tree_Click);
            // 
            // ViewerPreferences
            // 
            resources.ApplyResources(this.ViewerPreferences, "ViewerPreferences");
            this.ViewerPreferences.Name = "ViewerPreferences";
            this.ViewerPreferences.UseVisualStyleBackColor = true;
            this.ViewerPreferences.Click += new System.EventHandler(this.ViewerPreferences_Click);
            // 
            // Invoice
            // 
            resources.ApplyResources(this.Invoice, "Invoice");
            this.Invoice.Name = "Invoice";
            this.Invoice.UseVisualStyleBackColor = true;
            this.Invoice.Click += new System.EventHandler(this.Invoice_Click);
            // 
            // Main
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.flowLayoutPanel1);
            this.Name = "Main";
            this.flowLayoutPanel1.ResumeLayout(false);
            this.ResumeLayout(false);

            }

    #endregion

    private System.Windows.Forms.Button Attachments;
    private System.Windows.Forms.FlowLayoutPanel flowLayoutPanel1;
    private System.Windows.Forms.Button LoadXML;
    private System.Windows.Forms.Button Bands;
    private System.Windows.Forms.Button Callback;
    private System.Windows.Forms.Button Canvas;
    private System.Windows.Forms.Button Condition;
    private System.Windows.Forms.Button ContainerReport;
    private System.Windows.Forms.Button Converters;
    private System.Windows.Forms.Button CustomProperties;
    private System.Windows.Forms.Button Encryption;
    private System.Windows.Forms.Button FileBuffer;
    private System.Windows.Forms.Button Flow;
    private System.Windows.Forms.Button FontEmbedding;
    private System.Windows.Forms.Button Grid;
    private System.Windows.Forms.Button Grouping;
    private System.Windows.Forms.Button Hyperlinks;
    private System.Windows.Forms.Button Images;
    private System.Windows.Forms.Button Invoice;
    private System.Windows.Forms.Button LightweightElements;
    private System.Windows.Forms.Button List;
    private System.Windows.Forms.Button LocalFonts;
    private System.Windows.Forms.Button MetafileImage;
    private System.Windows.Forms.Button Patterns;
    private System.Windows.Forms.Button Printing;
    private System.Windows.Forms.Button RichContent;
    private System.Windows.Forms.Button Rotator;
    private System.Windows.Forms.Button RuledLine;
    private System.Windows.Forms.Button Sections;
    private System.Windows.Forms.Button Segments;
    private System.Windows.Forms.Button Shapes;
    private System.Windows.Forms.Button Signature;
    private System.Windows.Forms.Button Site;
    private System.Windows.Forms.Button Table;
    private System.Windows.Forms.Button TextButton;
    private System.Windows.Forms.Button Thumbnails;
    private System.Windows.Forms.Button Tree;
    private System.Windows.Forms.Button ViewerPreferences;
    }
}
