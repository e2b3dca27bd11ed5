Namespace SamplesExplorer
Partial Class frmViewStyles
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkAlphaBlend As System.Windows.Forms.CheckBox
    Friend WithEvents chkBorders As System.Windows.Forms.CheckBox
    Friend WithEvents btnColor4 As System.Windows.Forms.Button
    Friend WithEvents btnColor3 As System.Windows.Forms.Button
    Friend WithEvents btnColor2 As System.Windows.Forms.Button
    Friend WithEvents btnColor1 As System.Windows.Forms.Button
    Friend WithEvents chkBackground As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpacing As System.Windows.Forms.CheckBox
    Friend WithEvents chkColors As System.Windows.Forms.CheckBox
    Friend WithEvents optVertical As System.Windows.Forms.RadioButton
    Friend WithEvents optHorizontal As System.Windows.Forms.RadioButton
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents grpViewStyleBand As System.Windows.Forms.GroupBox
    Friend WithEvents grpViewStyle As System.Windows.Forms.GroupBox
    Friend WithEvents optMultiBand As System.Windows.Forms.RadioButton
    Friend WithEvents optSingleBand As System.Windows.Forms.RadioButton
    Friend WithEvents optOutlookGroupBy As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescriptionParagraph2 As System.Windows.Forms.Label
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBand2CardView As System.Windows.Forms.CheckBox
    Friend WithEvents chkBand1CardView As System.Windows.Forms.CheckBox
    Friend WithEvents chkBand0CardView As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroupByBoxCompactStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkMergedCells As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewStyles))
        Me.grpViewStyleBand = New System.Windows.Forms.GroupBox()
        Me.optOutlookGroupBy = New System.Windows.Forms.RadioButton()
        Me.optVertical = New System.Windows.Forms.RadioButton()
        Me.optHorizontal = New System.Windows.Forms.RadioButton()
        Me.chkSpacing = New System.Windows.Forms.CheckBox()
        Me.chkColors = New System.Windows.Forms.CheckBox()
        Me.lblDescriptionParagraph2 = New System.Windows.Forms.Label()
        Me.grpViewStyle = New System.Windows.Forms.GroupBox()
        Me.optMultiBand = New System.Windows.Forms.RadioButton()
        Me.optSingleBand = New System.Windows.Forms.RadioButton()
        Me.btnColor4 = New System.Windows.Forms.Button()
        Me.btnColor3 = New System.Windows.Forms.Button()
        Me.btnColor2 = New System.Windows.Forms.Button()
        Me.btnColor1 = New System.Windows.Forms.Button()
        Me.chkAlphaBlend = New System.Windows.Forms.CheckBox()
        Me.chkBackground = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.chkBorders = New System.Windows.Forms.CheckBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkBand2CardView = New System.Windows.Forms.CheckBox()
        Me.chkBand1CardView = New System.Windows.Forms.CheckBox()
        Me.chkBand0CardView = New System.Windows.Forms.CheckBox()
        Me.chkGroupByBoxCompactStyle = New System.Windows.Forms.CheckBox()
        Me.chkMergedCells = New System.Windows.Forms.CheckBox()
        Me.grpViewStyleBand.SuspendLayout()
        Me.grpViewStyle.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpViewStyleBand
        '
        Me.grpViewStyleBand.Controls.Add(Me.optOutlookGroupBy)
        Me.grpViewStyleBand.Controls.Add(Me.optVertical)
        Me.grpViewStyleBand.Controls.Add(Me.optHorizontal)
        resources.ApplyResources(Me.grpViewStyleBand, "grpViewStyleBand")
        Me.grpViewStyleBand.Name = "grpViewStyleBand"
        Me.grpViewStyleBand.TabStop = False
        '
        'optOutlookGroupBy
        '
        resources.ApplyResources(Me.optOutlookGroupBy, "optOutlookGroupBy")
        Me.optOutlookGroupBy.Name = "optOutlookGroupBy"
        '
        'optVertical
        '
        resources.ApplyResources(Me.optVertical, "optVertical")
        Me.optVertical.Name = "optVertical"
        '
        'optHorizontal
        '
        resources.ApplyResources(Me.optHorizontal, "optHorizontal")
        Me.optHorizontal.Name = "optHorizontal"
        '
        'chkSpacing
        '
        resources.ApplyResources(Me.chkSpacing, "chkSpacing")
        Me.chkSpacing.Name = "chkSpacing"
        '
        'chkColors
        '
        resources.ApplyResources(Me.chkColors, "chkColors")
        Me.chkColors.Name = "chkColors"
        '
        'lblDescriptionParagraph2
        '
        resources.ApplyResources(Me.lblDescriptionParagraph2, "lblDescriptionParagraph2")
        Me.lblDescriptionParagraph2.Name = "lblDescriptionParagraph2"
        '
        'grpViewStyle
        '
        Me.grpViewStyle.Controls.Add(Me.optMultiBand)
        Me.grpViewStyle.Controls.Add(Me.optSingleBand)
        resources.ApplyResources(Me.grpViewStyle, "grpViewStyle")
        Me.grpViewStyle.Name = "grpViewStyle"
        Me.grpViewStyle.TabStop = False
        '
        'optMultiBand
        '
        resources.ApplyResources(Me.optMultiBand, "optMultiBand")
        Me.optMultiBand.Name = "optMultiBand"
        '
        'optSingleBand
        '
        resources.ApplyResources(Me.optSingleBand, "optSingleBand")
        Me.optSingleBand.Name = "optSingleBand"
        '
        'btnColor4
        '
        resources.ApplyResources(Me.btnColor4, "btnColor4")
        Me.btnColor4.Name = "btnColor4"
        '
        'btnColor3
        '
        resources.ApplyResources(Me.btnColor3, "btnColor3")
        Me.btnColor3.Name = "btnColor3"
        '
        'btnColor2
        '
        resources.ApplyResources(Me.btnColor2, "btnColor2")
        Me.btnColor2.Name = "btnColor2"
        '
        'btnColor1
        '
        resources.ApplyResources(Me.btnColor1, "btnColor1")
        Me.btnColor1.Name = "btnColor1"
        '
        'chkAlphaBlend
        '
        resources.ApplyResources(Me.chkAlphaBlend, "chkAlphaBlend")
        Me.chkAlphaBlend.Name = "chkAlphaBlend"
        '
        'chkBackground
        '
        resources.ApplyResources(Me.chkBackground, "chkBackground")
        Me.chkBackground.Name = "chkBackground"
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
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Me.UltraGrid1.DataMember = "Shuttles"
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'chkBorders
        '
        resources.ApplyResources(Me.chkBorders, "chkBorders")
        Me.chkBorders.Name = "chkBorders"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.chkBand2CardView)
        Me.groupBox1.Controls.Add(Me.chkBand1CardView)
        Me.groupBox1.Controls.Add(Me.chkBand0CardView)
        resources.ApplyResources(Me.groupBox1, "groupBox1")
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.TabStop = False
        '
        'chkBand2CardView
        '
        resources.ApplyResources(Me.chkBand2CardView, "chkBand2CardView")
        Me.chkBand2CardView.Name = "chkBand2CardView"
        '
        'chkBand1CardView
        '
        resources.ApplyResources(Me.chkBand1CardView, "chkBand1CardView")
        Me.chkBand1CardView.Name = "chkBand1CardView"
        '
        'chkBand0CardView
        '
        resources.ApplyResources(Me.chkBand0CardView, "chkBand0CardView")
        Me.chkBand0CardView.Name = "chkBand0CardView"
        '
        'chkGroupByBoxCompactStyle
        '
        resources.ApplyResources(Me.chkGroupByBoxCompactStyle, "chkGroupByBoxCompactStyle")
        Me.chkGroupByBoxCompactStyle.Name = "chkGroupByBoxCompactStyle"
        '
        'chkMergedCells
        '
        resources.ApplyResources(Me.chkMergedCells, "chkMergedCells")
        Me.chkMergedCells.Name = "chkMergedCells"
        '
        'frmViewStyles
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.chkMergedCells)
        Me.Controls.Add(Me.chkGroupByBoxCompactStyle)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.grpViewStyle)
        Me.Controls.Add(Me.btnTitle)
        Me.Controls.Add(Me.chkAlphaBlend)
        Me.Controls.Add(Me.chkBorders)
        Me.Controls.Add(Me.btnColor4)
        Me.Controls.Add(Me.btnColor3)
        Me.Controls.Add(Me.btnColor2)
        Me.Controls.Add(Me.btnColor1)
        Me.Controls.Add(Me.chkBackground)
        Me.Controls.Add(Me.chkSpacing)
        Me.Controls.Add(Me.chkColors)
        Me.Controls.Add(Me.grpViewStyleBand)
        Me.Controls.Add(Me.lblDescriptionParagraph2)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Name = "frmViewStyles"
        Me.grpViewStyleBand.ResumeLayout(False)
        Me.grpViewStyle.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
