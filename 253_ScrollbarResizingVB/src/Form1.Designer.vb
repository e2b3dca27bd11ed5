<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.vertArrowHeightTrackbar = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.panelHeader = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.horizArrowWidthTrackbar = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnAppStylist = New Infragistics.Win.Misc.UltraButton()
        Me.lblArrowWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblArrowHeight = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.vertScrollbarWidthTrackbar = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.horizScrollbarHeightTrackbar = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.groupInformation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblHeight = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.vertArrowHeightTrackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelHeader.ClientArea.SuspendLayout()
        Me.panelHeader.SuspendLayout()
        CType(Me.horizArrowWidthTrackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.vertScrollbarWidthTrackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.horizScrollbarHeightTrackbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupInformation.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vertArrowHeightTrackbar
        '
        resources.ApplyResources(Me.vertArrowHeightTrackbar, "vertArrowHeightTrackbar")
        Me.vertArrowHeightTrackbar.MaxValue = 30
        Me.vertArrowHeightTrackbar.Name = "vertArrowHeightTrackbar"
        Me.vertArrowHeightTrackbar.Value = 5
        Me.vertArrowHeightTrackbar.ValueObject = 5
        '
        'panelHeader
        '
        Me.panelHeader.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        '
        'panelHeader.ClientArea
        '
        Me.panelHeader.ClientArea.Controls.Add(Me.ultraLabel1)
        resources.ApplyResources(Me.panelHeader, "panelHeader")
        Me.panelHeader.Name = "panelHeader"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Appearance19.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.ultraLabel1.Appearance = Appearance19
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'horizArrowWidthTrackbar
        '
        resources.ApplyResources(Me.horizArrowWidthTrackbar, "horizArrowWidthTrackbar")
        Me.horizArrowWidthTrackbar.MaxValue = 30
        Me.horizArrowWidthTrackbar.Name = "horizArrowWidthTrackbar"
        Me.horizArrowWidthTrackbar.Value = 5
        Me.horizArrowWidthTrackbar.ValueObject = 5
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBox1.Controls.Add(Me.btnAppStylist)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'btnAppStylist
        '
        resources.ApplyResources(Me.btnAppStylist, "btnAppStylist")
        Me.btnAppStylist.Name = "btnAppStylist"
        '
        'lblArrowWidth
        '
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.lblArrowWidth.Appearance = Appearance20
        resources.ApplyResources(Me.lblArrowWidth, "lblArrowWidth")
        Me.lblArrowWidth.Name = "lblArrowWidth"
        '
        'ultraLabel7
        '
        resources.ApplyResources(Appearance21, "Appearance21")
        Me.ultraLabel7.Appearance = Appearance21
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'lblArrowHeight
        '
        resources.ApplyResources(Appearance22, "Appearance22")
        Me.lblArrowHeight.Appearance = Appearance22
        resources.ApplyResources(Me.lblArrowHeight, "lblArrowHeight")
        Me.lblArrowHeight.Name = "lblArrowHeight"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Appearance23, "Appearance23")
        Me.ultraLabel9.Appearance = Appearance23
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'vertScrollbarWidthTrackbar
        '
        resources.ApplyResources(Me.vertScrollbarWidthTrackbar, "vertScrollbarWidthTrackbar")
        Me.vertScrollbarWidthTrackbar.MaxValue = 30
        Me.vertScrollbarWidthTrackbar.Name = "vertScrollbarWidthTrackbar"
        Me.vertScrollbarWidthTrackbar.Value = 5
        Me.vertScrollbarWidthTrackbar.ValueObject = 5
        '
        'horizScrollbarHeightTrackbar
        '
        resources.ApplyResources(Me.horizScrollbarHeightTrackbar, "horizScrollbarHeightTrackbar")
        Me.horizScrollbarHeightTrackbar.MaxValue = 30
        Me.horizScrollbarHeightTrackbar.Name = "horizScrollbarHeightTrackbar"
        Me.horizScrollbarHeightTrackbar.Value = 5
        Me.horizScrollbarHeightTrackbar.ValueObject = 5
        '
        'groupInformation
        '
        Me.groupInformation.Controls.Add(Me.vertArrowHeightTrackbar)
        Me.groupInformation.Controls.Add(Me.horizArrowWidthTrackbar)
        Me.groupInformation.Controls.Add(Me.lblArrowWidth)
        Me.groupInformation.Controls.Add(Me.ultraLabel7)
        Me.groupInformation.Controls.Add(Me.lblArrowHeight)
        Me.groupInformation.Controls.Add(Me.ultraLabel9)
        Me.groupInformation.Controls.Add(Me.ultraLabel4)
        Me.groupInformation.Controls.Add(Me.vertScrollbarWidthTrackbar)
        Me.groupInformation.Controls.Add(Me.horizScrollbarHeightTrackbar)
        Me.groupInformation.Controls.Add(Me.lblHeight)
        Me.groupInformation.Controls.Add(Me.ultraLabel2)
        Me.groupInformation.Controls.Add(Me.lblWidth)
        Me.groupInformation.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.groupInformation, "groupInformation")
        Me.groupInformation.Name = "groupInformation"
        '
        'lblHeight
        '
        resources.ApplyResources(Appearance24, "Appearance24")
        Me.lblHeight.Appearance = Appearance24
        resources.ApplyResources(Me.lblHeight, "lblHeight")
        Me.lblHeight.Name = "lblHeight"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.ultraLabel2.Appearance = Appearance25
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'lblWidth
        '
        resources.ApplyResources(Appearance26, "Appearance26")
        Me.lblWidth.Appearance = Appearance26
        resources.ApplyResources(Me.lblWidth, "lblWidth")
        Me.lblWidth.Name = "lblWidth"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Appearance27, "Appearance27")
        Me.ultraLabel3.Appearance = Appearance27
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        Me.ultraTree1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelHeader)
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.Controls.Add(Me.groupInformation)
        Me.Controls.Add(Me.ultraTree1)
        Me.Controls.Add(Me.ultraGrid1)
        Me.Name = "Form1"
        CType(Me.vertArrowHeightTrackbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelHeader.ClientArea.ResumeLayout(False)
        Me.panelHeader.ResumeLayout(False)
        CType(Me.horizArrowWidthTrackbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.vertScrollbarWidthTrackbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.horizScrollbarHeightTrackbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupInformation.ResumeLayout(False)
        Me.groupInformation.PerformLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents vertArrowHeightTrackbar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents panelHeader As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents horizArrowWidthTrackbar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnAppStylist As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblArrowWidth As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblArrowHeight As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents vertScrollbarWidthTrackbar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents horizScrollbarHeightTrackbar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents groupInformation As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents lblHeight As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblWidth As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Private WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid


End Class
