' Declares a Windows Forms window whose designer code fills a flow panel with buttons, taking each
' button's text, size and placement from the form's resource file by name. The buttons are
' WithEvents fields, so Handles clauses can react to their clicks. The Shared styles, section,
' report and export settings give the form one report state for that work.
Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text
Imports Infragistics.Documents.Reports.Report.Section

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
	Partial Public Class Main
		Inherits System.Windows.Forms.Form

		Private components As System.ComponentModel.IContainer

#Region "Private Constants"

		Private Const AUTHOR As String = "Example Corporation"
		Private Const CREATOR As String = "Infragistics Report Writer"

#End Region

#Region "Private Class Members"

		''' <summary>
		''' These are Shared, so each style and the section belong to the type, and every Main
		''' instance sees the same ones.
		''' </summary>
		Private Shared normalStyle As Style
		Private Shared redSubscriptStyle As Style
		Private Shared blueStyle As Style
		Private Shared redStyle As Style
		Private Shared boldStyle As Style
		Private Shared blueUnderlineStyle As Style
		Private Shared blueLargeStyle As Style
		Private Shared blackLargeStyle As Style
		Private Shared greenStyle As Style
		Private Shared section As ISection

#End Region

#Region "Private Instance Members"

		''' <summary>
		''' This is Shared despite the region name: one Report is created when the type initializes,
		''' and every Main instance uses that same object.
		''' </summary>
		Private Shared report As New Global.Infragistics.Documents.Reports.Report.Report()
		Private Shared documentFileNameRoot As String = "Document"
		''' <summary>
		''' Export starts out as PDF, and "Document" above is the starting base name.
		''' </summary>
		Private Shared exportFileFormat As FileFormat = FileFormat.PDF

#End Region

#Region "Dispose"
		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		Protected Overrides Sub Dispose(disposing As Boolean)
			' Contained components are released only when disposing is True, meaning Dispose was
			' called directly; a finalizer must not touch them, since they may already be
			' collected.
			If (disposing AndAlso (Not components Is Nothing)) Then
				components.Dispose()
			End If

			' This runs in both cases so the base Form still releases its own resources.
			MyBase.Dispose(disposing)
		End Sub
#End Region

#Region "InitializeComponent"
		' Required method for Designer support - do not modify
		' the contents of this method with the code editor.
		Private Sub InitializeComponent()
			Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Main))
			Me.Attachments = New System.Windows.Forms.Button
			Me.flowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
			Me.LoadXML = New System.Windows.Forms.Button
			Me.Bands = New System.Windows.Forms.Button
			Me.Callback = New System.Windows.Forms.Button
			Me.Canvas = New System.Windows.Forms.Button
			Me.Condition = New System.Windows.Forms.Button
			Me.ContainerReport = New System.Windows.Forms.Button
			Me.Converters = New System.Windows.Forms.Button
			Me.CustomProperties = New System.Windows.Forms.Button
			Me.Encryption = New System.Windows.Forms.Button
			Me.FileBuffer = New System.Windows.Forms.Button
			Me.Flow = New System.Windows.Forms.Button
			Me.FontEmbedding = New System.Windows.Forms.Button
			Me.Grid = New System.Windows.Forms.Button
			Me.Grouping = New System.Windows.Forms.Button
			Me.Hyperlinks = New System.Windows.Forms.Button
			Me.Images = New System.Windows.Forms.Button
			Me.Invoice = New System.Windows.Forms.Button
			Me.LightweightElements = New System.Windows.Forms.Button
			Me.List = New System.Windows.Forms.Button
			Me.LocalFonts = New System.Windows.Forms.Button
			Me.MetafileImage = New System.Windows.Forms.Button
			Me.Patterns = New System.Windows.Forms.Button
			Me.Printing = New System.Windows.Forms.Button
			Me.RichContent = New System.Windows.Forms.Button
			Me.Rotator = New System.Windows.Forms.Button
			Me.RuledLine = New System.Windows.Forms.Button
			Me.Sections = New System.Windows.Forms.Button
			Me.Segments = New System.Windows.Forms.Button
			Me.Shapes = New System.Windows.Forms.Button
			Me.Signature = New System.Windows.Forms.Button
			Me.SiteButton = New System.Windows.Forms.Button
			Me.Table = New System.Windows.Forms.Button
			Me.TextButton = New System.Windows.Forms.Button
			Me.Thumbnails = New System.Windows.Forms.Button
			Me.Tree = New System.Windows.Forms.Button
			Me.ViewerPreferences = New System.Windows.Forms.Button
			Me.flowLayoutPanel1.SuspendLayout()
			Me.SuspendLayout()
			' 
			' Attachments
			' 
			resources.ApplyResources(Me.Attachments, "Attachments")
			Me.Attachments.Name = "Attachments"
			Me.Attachments.UseVisualStyleBackColor = True
			' 
			' flowLayoutPanel1
			' 
			Me.flowLayoutPanel1.Controls.Add(Me.Attachments)
			Me.flowLayoutPanel1.Controls.Add(Me.LoadXML)
			Me.flowLayoutPanel1.Controls.Add(Me.Bands)
			Me.flowLayoutPanel1.Controls.Add(Me.Callback)
			Me.flowLayoutPanel1.Controls.Add(Me.Canvas)
			Me.flowLayoutPanel1.Controls.Add(Me.Condition)
			Me.flowLayoutPanel1.Controls.Add(Me.ContainerReport)
			Me.flowLayoutPanel1.Controls.Add(Me.Converters)
			Me.flowLayoutPanel1.Controls.Add(Me.CustomProperties)
			Me.flowLayoutPanel1.Controls.Add(Me.Encryption)
			Me.flowLayoutPanel1.Controls.Add(Me.FileBuffer)
			Me.flowLayoutPanel1.Controls.Add(Me.Flow)
			Me.flowLayoutPanel1.Controls.Add(Me.FontEmbedding)
			Me.flowLayoutPanel1.Controls.Add(Me.Grid)
			Me.flowLayoutPanel1.Controls.Add(Me.Grouping)
			Me.flowLayoutPanel1.Controls.Add(Me.Hyperlinks)
			Me.flowLayoutPanel1.Controls.Add(Me.Images)
			Me.flowLayoutPanel1.Controls.Add(Me.Invoice)
			Me.flowLayoutPanel1.Controls.Add(Me.LightweightElements)
			Me.flowLayoutPanel1.Controls.Add(Me.List)
			Me.flowLayoutPanel1.Controls.Add(Me.LocalFonts)
			Me.flowLayoutPanel1.Controls.Add(Me.MetafileImage)
			Me.flowLayoutPanel1.Controls.Add(Me.Patterns)
			Me.flowLayoutPanel1.Controls.Add(Me.Printing)
			Me.flowLayoutPanel1.Controls.Add(Me.RichContent)
			Me.flowLayoutPanel1.Controls.Add(Me.Rotator)
			Me.flowLayoutPanel1.Controls.Add(Me.RuledLine)
			Me.flowLayoutPanel1.Controls.Add(Me.Sections)
			Me.flowLayoutPanel1.Controls.Add(Me.Segments)
			Me.flowLayoutPanel1.Controls.Add(Me.Shapes)
			Me.flowLayoutPanel1.Controls.Add(Me.Signature)
			Me.flowLayoutPanel1.Controls.Add(Me.SiteButton)
			Me.flowLayoutPanel1.Controls.Add(Me.Table)
			Me.flowLayoutPanel1.Controls.Add(Me.TextButton)
			Me.flowLayoutPanel1.Controls.Add(Me.Thumbnails)
			Me.flowLayoutPanel1.Controls.Add(Me.Tree)
			Me.flowLayoutPanel1.Controls.Add(Me.ViewerPreferences)
			resources.ApplyResources(Me.flowLayoutPanel1, "flowLayoutPanel1")
			Me.flowLayoutPanel1.Name = "flowLayoutPanel1"
			' 
			' LoadXML
			' 
			resources.ApplyResources(Me.LoadXML, "LoadXML")
			Me.LoadXML.Name = "LoadXML"
			Me.LoadXML.UseVisualStyleBackColor = True
			' 
			' Bands
			' 
			resources.ApplyResources(Me.Bands, "Bands")
			Me.Bands.Name = "Bands"
			Me.Bands.UseVisualStyleBackColor = True
			' 
			' Callback
			' 
			resources.ApplyResources(Me.Callback, "Callback")
			Me.Callback.Name = "Callback"
			Me.Callback.UseVisualStyleBackColor = True
			' 
			' Canvas
			' 
			resources.ApplyResources(Me.Canvas, "Canvas")
			Me.Canvas.Name = "Canvas"
			Me.Canvas.UseVisualStyleBackColor = True
			' 
			' Condition
			' 
			resources.ApplyResources(Me.Condition, "Condition")
			Me.Condition.Name = "Condition"
			Me.Condition.UseVisualStyleBackColor = True
			' 
			' ContainerReport
			' 
			resources.ApplyResources(Me.ContainerReport, "ContainerReport")
			Me.ContainerReport.Name = "ContainerReport"
			Me.ContainerReport.UseVisualStyleBackColor = True
			' 
			' Converters
			' 
			resources.ApplyResources(Me.Converters, "Converters")
			Me.Converters.Name = "Converters"
			Me.Converters.UseVisualStyleBackColor = True
			' 
			' CustomProperties
			' 
			resources.ApplyResources(Me.CustomProperties, "CustomProperties")
			Me.CustomProperties.Name = "CustomProperties"
			Me.CustomProperties.UseVisualStyleBackColor = True
			' 
			' Encryption
			' 
			resources.ApplyResources(Me.Encryption, "Encryption")
			Me.Encryption.Name = "Encryption"
			Me.Encryption.UseVisualStyleBackColor = True
			' 
			' FileBuffer
			' 
			resources.ApplyResources(Me.FileBuffer, "FileBuffer")
			Me.FileBuffer.Name = "FileBuffer"
			Me.FileBuffer.UseVisualStyleBackColor = True
			' 
			' Flow
			' 
			resources.ApplyResources(Me.Flow, "Flow")
			Me.Flow.Name = "Flow"
			Me.Flow.UseVisualStyleBackColor = True
			' 
			' FontEmbedding
			' 
			resources.ApplyResources(Me.FontEmbedding, "FontEmbedding")
			Me.FontEmbedding.Name = "FontEmbedding"
			Me.FontEmbedding.UseVisualStyleBackColor = True
			' 
			' Grid
			' 
			resources.ApplyResources(Me.Grid, "Grid")
			Me.Grid.Name = "Grid"
			Me.Grid.UseVisualStyleBackColor = True
			' 
			' Grouping
			' 
			resources.ApplyResources(Me.Grouping, "Grouping")
			Me.Grouping.Name = "Grouping"
			Me.Grouping.UseVisualStyleBackColor = True
			' 
			' Hyperlinks
			' 
			resources.ApplyResources(Me.Hyperlinks, "Hyperlinks")
			Me.Hyperlinks.Name = "Hyperlinks"
			Me.Hyperlinks.UseVisualStyleBackColor = True
			' 
			' Images
			' 
			resources.ApplyResources(Me.Images, "Images")
			Me.Images.Name = "Images"
			Me.Images.UseVisualStyleBackColor = True
			' 
			' Invoice
			' 
			resources.ApplyResources(Me.Invoice, "Invoice")
			Me.Invoice.Name = "Invoice"
			Me.Invoice.UseVisualStyleBackColor = True
			' 
			' LightweightElements
			' 
			resources.ApplyResources(Me.LightweightElements, "LightweightElements")
			Me.LightweightElements.Name = "LightweightElements"
			Me.LightweightElements.UseVisualStyleBackColor = True
			' 
			' List
			' 
			resources.ApplyResources(Me.List, "List")
			Me.List.Name = "List"
			Me.List.UseVisualStyleBackColor = True
			' 
			' LocalFonts
			' 
			resources.ApplyResources(Me.LocalFonts, "LocalFonts")
			Me.LocalFonts.Name = "LocalFonts"
			Me.LocalFonts.UseVisualStyleBackColor = True
			' 
			' MetafileImage
			' 
			resources.ApplyResources(Me.MetafileImage, "MetafileImage")
			Me.MetafileImage.Name = "MetafileImage"
			Me.MetafileImage.UseVisualStyleBackColor = True
			' 
			' Patterns
			' 
			resources.ApplyResources(Me.Patterns, "Patterns")
			Me.Patterns.Name = "Patterns"
			Me.Patterns.UseVisualStyleBackColor = True
			' 
			' Printing
			' 
			resources.ApplyResources(Me.Printing, "Printing")
			Me.Printing.Name = "Printing"
			Me.Printing.UseVisualStyleBackColor = True
			' 
			' RichContent
			' 
			resources.ApplyResources(Me.RichContent, "RichContent")
			Me.RichContent.Name = "RichContent"
			Me.RichContent.UseVisualStyleBackColor = True
			' 
			' Rotator
			' 
			resources.ApplyResources(Me.Rotator, "Rotator")
			Me.Rotator.Name = "Rotator"
			Me.Rotator.UseVisualStyleBackColor = True
			' 
			' RuledLine
			' 
			resources.ApplyResources(Me.RuledLine, "RuledLine")
			Me.RuledLine.Name = "RuledLine"
			Me.RuledLine.UseVisualStyleBackColor = True
			' 
			' Sections
			' 
			resources.ApplyResources(Me.Sections, "Sections")
			Me.Sections.Name = "Sections"
			Me.Sections.UseVisualStyleBackColor = True
			' 
			' Segments
			' 
			resources.ApplyResources(Me.Segments, "Segments")
			Me.Segments.Name = "Segments"
			Me.Segments.UseVisualStyleBackColor = True
			' 
			' Shapes
			' 
			resources.ApplyResources(Me.Shapes, "Shapes")
			Me.Shapes.Name = "Shapes"
			Me.Shapes.UseVisualStyleBackColor = True
			' 
			' Signature
			' 
			resources.ApplyResources(Me.Signature, "Signature")
			Me.Signature.Name = "Signature"
			Me.Signature.UseVisualStyleBackColor = True
			' 
			' SiteButton
			' 
			resources.ApplyResources(Me.SiteButton, "SiteButton")
			Me.SiteButton.Name = "SiteButton"
			Me.SiteButton.UseVisualStyleBackColor = True
			' 
			' Table
			' 
			resources.ApplyResources(Me.Table, "Table")
			Me.Table.Name = "Table"
			Me.Table.UseVisualStyleBackColor = True
			' 
			' TextButton
			' 
			resources.ApplyResources(Me.TextButton, "TextButton")
			Me.TextButton.Name = "TextButton"
			Me.TextButton.UseVisualStyleBackColor = True
			' 
			' Thumbnails
			' 
			resources.ApplyResources(Me.Thumbnails, "Thumbnails")
			Me.Thumbnails.Name = "Thumbnails"
			Me.Thumbnails.UseVisualStyleBackColor = True
			' 
			' Tree
			' 
			resources.ApplyResources(Me.Tree, "Tree")
			Me.Tree.Name = "Tree"
			Me.Tree.UseVisualStyleBackColor = True
			' 
			' ViewerPreferences
			' 
			resources.ApplyResources(Me.ViewerPreferences, "ViewerPreferences")
			Me.ViewerPreferences.Name = "ViewerPreferences"
			Me.ViewerPreferences.UseVisualStyleBackColor = True
			' 
			' Main
			' 
			resources.ApplyResources(Me, "$this")
			Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
			Me.Controls.Add(Me.flowLayoutPanel1)
			Me.Name = "Main"
			Me.flowLayoutPanel1.ResumeLayout(False)
			Me.ResumeLayout(False)

		End Sub
#End Region

#Region "Properties"

		''' <summary>
		''' WithEvents lets Handles clauses bind to each button's Click. Each button's resource key
		''' in InitializeComponent equals its field name, so renaming a field means renaming its
		''' resources too.
		''' </summary>
		Private WithEvents Attachments As Button
		''' <summary>
		''' This is not WithEvents because no event of the panel is handled; it lays out the buttons
		''' in the order they were added.
		''' </summary>
		Private flowLayoutPanel1 As FlowLayoutPanel
		Private WithEvents LoadXML As Button
		Private WithEvents Bands As Button
		Private WithEvents Callback As Button
		Private WithEvents Canvas As Button
		Private WithEvents Condition As Button
		Private WithEvents ContainerReport As Button
		Private WithEvents Converters As Button
		Private WithEvents CustomProperties As Button
		Private WithEvents Encryption As Button
		Private WithEvents FileBuffer As Button
		Private WithEvents Flow As Button
		Private WithEvents FontEmbedding As Button
		Private WithEvents Grid As Button
		Private WithEvents Grouping As Button
		Private WithEvents Hyperlinks As Button
		Private WithEvents Images As Button
		Private WithEvents Invoice As Button
		Private WithEvents LightweightElements As Button
		Private WithEvents List As Button
		Private WithEvents LocalFonts As Button
		Private WithEvents MetafileImage As Button
		Private WithEvents Patterns As Button
		Private WithEvents Printing As Button
		Private WithEvents RichContent As Button
		Private WithEvents Rotator As Button
		Private WithEvents RuledLine As Button
		Private WithEvents Sections As Button
		Private WithEvents Segments As Button
		Private WithEvents Shapes As Button
		Private WithEvents Signature As Button
		Private WithEvents SiteButton As Button
		Private WithEvents Table As Button
		Private WithEvents TextButton As Button
		Private WithEvents Thumbnails As Button
		Private WithEvents Tree As Button
		Private WithEvents ViewerPreferences As Button

#End Region
	End Class
End Namespace
