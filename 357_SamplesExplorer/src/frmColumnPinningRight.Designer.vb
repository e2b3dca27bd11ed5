Namespace SamplesExplorer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnPinningRight
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmColumnPinningRight))
		Dim valueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim valueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.optDepartureCity = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.ultraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
		Me.optComments = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.optArrivalCity = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.optDepartureDate = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.ultraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
		Me.optArrivalDate = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.ultraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
		Me.ultraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
		Me.optShuttleId = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.splitContainer1 = New System.Windows.Forms.SplitContainer
		Me.ultraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
		Me.optFlightId = New Infragistics.Win.UltraWinEditors.UltraOptionSet
		Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
		Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
		Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
		Me.lblDescription = New System.Windows.Forms.Label
		Me.btnTitle = New System.Windows.Forms.Button
		CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optDepartureCity, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox6.SuspendLayout()
		CType(Me.optComments, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optArrivalCity, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optDepartureDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox5.SuspendLayout()
		CType(Me.optArrivalDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox4.SuspendLayout()
		CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox3.SuspendLayout()
		CType(Me.optShuttleId, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.splitContainer1.Panel1.SuspendLayout()
		Me.splitContainer1.Panel2.SuspendLayout()
		Me.splitContainer1.SuspendLayout()
		CType(Me.ultraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox7.SuspendLayout()
		CType(Me.optFlightId, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox2.SuspendLayout()
		CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraGroupBox1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ultraGrid1
		'
		Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Me.ultraGrid1.DisplayLayout.UseFixedHeaders = True
		resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
		Me.ultraGrid1.Name = "ultraGrid1"
		'
		'optDepartureCity
		'
		Me.optDepartureCity.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optDepartureCity.CheckedIndex = 0
		valueListItem19.DataValue = False
		resources.ApplyResources(valueListItem19, "valueListItem19")
		valueListItem19.ForceApplyResources = ""
		valueListItem20.DataValue = True
		resources.ApplyResources(valueListItem20, "valueListItem20")
		valueListItem20.ForceApplyResources = ""
		Me.optDepartureCity.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem19, valueListItem20})
		resources.ApplyResources(Me.optDepartureCity, "optDepartureCity")
		Me.optDepartureCity.Name = "optDepartureCity"
		'
		'ultraGroupBox6
		'
		Me.ultraGroupBox6.Controls.Add(Me.optComments)
		resources.ApplyResources(Me.ultraGroupBox6, "ultraGroupBox6")
		Me.ultraGroupBox6.Name = "ultraGroupBox6"
		'
		'optComments
		'
		Me.optComments.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optComments.CheckedIndex = 0
		valueListItem11.DataValue = False
		resources.ApplyResources(valueListItem11, "valueListItem11")
		valueListItem11.ForceApplyResources = ""
		valueListItem12.CheckState = System.Windows.Forms.CheckState.Checked
		valueListItem12.DataValue = True
		resources.ApplyResources(valueListItem12, "valueListItem12")
		valueListItem12.ForceApplyResources = ""
		Me.optComments.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem11, valueListItem12})
		resources.ApplyResources(Me.optComments, "optComments")
		Me.optComments.Name = "optComments"
		'
		'optArrivalCity
		'
		Me.optArrivalCity.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optArrivalCity.CheckedIndex = 0
		valueListItem17.DataValue = False
		resources.ApplyResources(valueListItem17, "valueListItem17")
		valueListItem17.ForceApplyResources = ""
		valueListItem18.DataValue = True
		resources.ApplyResources(valueListItem18, "valueListItem18")
		valueListItem18.ForceApplyResources = ""
		Me.optArrivalCity.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem17, valueListItem18})
		resources.ApplyResources(Me.optArrivalCity, "optArrivalCity")
		Me.optArrivalCity.Name = "optArrivalCity"
		'
		'optDepartureDate
		'
		Me.optDepartureDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optDepartureDate.CheckedIndex = 0
		valueListItem15.DataValue = False
		resources.ApplyResources(valueListItem15, "valueListItem15")
		valueListItem15.ForceApplyResources = ""
		valueListItem16.DataValue = True
		resources.ApplyResources(valueListItem16, "valueListItem16")
		valueListItem16.ForceApplyResources = ""
		Me.optDepartureDate.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem15, valueListItem16})
		resources.ApplyResources(Me.optDepartureDate, "optDepartureDate")
		Me.optDepartureDate.Name = "optDepartureDate"
		'
		'ultraGroupBox5
		'
		Me.ultraGroupBox5.Controls.Add(Me.optArrivalDate)
		resources.ApplyResources(Me.ultraGroupBox5, "ultraGroupBox5")
		Me.ultraGroupBox5.Name = "ultraGroupBox5"
		'
		'optArrivalDate
		'
		Me.optArrivalDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optArrivalDate.CheckedIndex = 0
		valueListItem13.DataValue = False
		resources.ApplyResources(valueListItem13, "valueListItem13")
		valueListItem13.ForceApplyResources = ""
		valueListItem14.DataValue = True
		resources.ApplyResources(valueListItem14, "valueListItem14")
		valueListItem14.ForceApplyResources = ""
		Me.optArrivalDate.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem13, valueListItem14})
		resources.ApplyResources(Me.optArrivalDate, "optArrivalDate")
		Me.optArrivalDate.Name = "optArrivalDate"
		'
		'ultraGroupBox4
		'
		Me.ultraGroupBox4.Controls.Add(Me.optDepartureDate)
		resources.ApplyResources(Me.ultraGroupBox4, "ultraGroupBox4")
		Me.ultraGroupBox4.Name = "ultraGroupBox4"
		'
		'ultraGroupBox3
		'
		Me.ultraGroupBox3.Controls.Add(Me.optArrivalCity)
		resources.ApplyResources(Me.ultraGroupBox3, "ultraGroupBox3")
		Me.ultraGroupBox3.Name = "ultraGroupBox3"
		'
		'optShuttleId
		'
		Me.optShuttleId.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optShuttleId.CheckedIndex = 0
		ValueListItem1.DataValue = False
		resources.ApplyResources(ValueListItem1, "ValueListItem1")
		ValueListItem1.ForceApplyResources = ""
		ValueListItem2.DataValue = True
		resources.ApplyResources(ValueListItem2, "ValueListItem2")
		ValueListItem2.ForceApplyResources = ""
		Me.optShuttleId.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
		resources.ApplyResources(Me.optShuttleId, "optShuttleId")
		Me.optShuttleId.Name = "optShuttleId"
		'
		'splitContainer1
		'
		resources.ApplyResources(Me.splitContainer1, "splitContainer1")
		Me.splitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.splitContainer1.Name = "splitContainer1"
		'
		'splitContainer1.Panel1
		'
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox7)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox6)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox5)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox4)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox3)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox2)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraGroupBox1)
		Me.splitContainer1.Panel1.Controls.Add(Me.ultraLabel1)
		'
		'splitContainer1.Panel2
		'
		Me.splitContainer1.Panel2.Controls.Add(Me.ultraGrid1)
		'
		'ultraGroupBox7
		'
		Me.ultraGroupBox7.Controls.Add(Me.optFlightId)
		resources.ApplyResources(Me.ultraGroupBox7, "ultraGroupBox7")
		Me.ultraGroupBox7.Name = "ultraGroupBox7"
		'
		'optFlightId
		'
		Me.optFlightId.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optFlightId.CheckedIndex = 0
		valueListItem21.DataValue = False
		resources.ApplyResources(valueListItem21, "valueListItem21")
		valueListItem21.ForceApplyResources = ""
		valueListItem22.DataValue = True
		resources.ApplyResources(valueListItem22, "valueListItem22")
		valueListItem22.ForceApplyResources = ""
		Me.optFlightId.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem21, valueListItem22})
		resources.ApplyResources(Me.optFlightId, "optFlightId")
		Me.optFlightId.Name = "optFlightId"
		'
		'ultraGroupBox2
		'
		Me.ultraGroupBox2.Controls.Add(Me.optDepartureCity)
		resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
		Me.ultraGroupBox2.Name = "ultraGroupBox2"
		'
		'ultraGroupBox1
		'
		Me.ultraGroupBox1.Controls.Add(Me.optShuttleId)
		resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
		Me.ultraGroupBox1.Name = "ultraGroupBox1"
		'
		'ultraLabel1
		'
		Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
		Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
		resources.ApplyResources(Appearance1, "Appearance1")
		Me.ultraLabel1.Appearance = Appearance1
		resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
		Me.ultraLabel1.Name = "ultraLabel1"
		'
		'lblDescription
		'
		resources.ApplyResources(Me.lblDescription, "lblDescription")
		Me.lblDescription.Name = "lblDescription"
		'
		'btnTitle
		'
		resources.ApplyResources(Me.btnTitle, "btnTitle")
		Me.btnTitle.Name = "btnTitle"
		'
		'frmColumnPinningRight
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.splitContainer1)
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.btnTitle)
		Me.Name = "frmColumnPinningRight"
		CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optDepartureCity, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox6.ResumeLayout(False)
		CType(Me.optComments, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optArrivalCity, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optDepartureDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox5.ResumeLayout(False)
		CType(Me.optArrivalDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox4.ResumeLayout(False)
		CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox3.ResumeLayout(False)
		CType(Me.optShuttleId, System.ComponentModel.ISupportInitialize).EndInit()
		Me.splitContainer1.Panel1.ResumeLayout(False)
		Me.splitContainer1.Panel2.ResumeLayout(False)
		CType(Me.splitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.splitContainer1.ResumeLayout(False)
		CType(Me.ultraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox7.ResumeLayout(False)
		CType(Me.optFlightId, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox2.ResumeLayout(False)
		CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraGroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents optDepartureCity As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optComments As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents optArrivalCity As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents optDepartureDate As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optArrivalDate As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents ultraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optShuttleId As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Private WithEvents splitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Private WithEvents ultraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents optFlightId As Infragistics.Win.UltraWinEditors.UltraOptionSet
End Class
End Namespace
