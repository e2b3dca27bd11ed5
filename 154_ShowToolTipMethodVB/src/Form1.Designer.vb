Imports Infragistics.Win.UltraWinToolTip

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblShowToolTip8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShowToolTip7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShowToolTip6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShowToolTip5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblShowToolTip4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShowToolTip3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShowToolTip2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblShowToolTip1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraToolTipManagerInstructions As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblInstructions As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hover the mouse over any label on Me form to see the different ShowToolTip method " & _
                "capabilities.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.lblShowToolTip8 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowToolTip7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowToolTip6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowToolTip5 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.lblShowToolTip4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowToolTip3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowToolTip2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblShowToolTip1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraToolTipManagerInstructions = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.lblInstructions = New Infragistics.Win.Misc.UltraLabel()
        Me.SuspendLayout()
        '
        'lblShowToolTip8
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblShowToolTip8.Appearance = Appearance1
        Me.lblShowToolTip8.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip8, "lblShowToolTip8")
        Me.lblShowToolTip8.Name = "lblShowToolTip8"
        '
        'lblShowToolTip7
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance2.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblShowToolTip7.Appearance = Appearance2
        Me.lblShowToolTip7.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip7, "lblShowToolTip7")
        Me.lblShowToolTip7.Name = "lblShowToolTip7"
        '
        'lblShowToolTip6
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Appearance3.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints2"), Single)
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblShowToolTip6.Appearance = Appearance3
        Me.lblShowToolTip6.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip6, "lblShowToolTip6")
        Me.lblShowToolTip6.Name = "lblShowToolTip6"
        '
        'lblShowToolTip5
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
        Appearance4.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints3"), Single)
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblShowToolTip5.Appearance = Appearance4
        Me.lblShowToolTip5.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip5, "lblShowToolTip5")
        Me.lblShowToolTip5.Name = "lblShowToolTip5"
        '
        'ultraToolTipManager1
        '
        Me.ultraToolTipManager1.AutoPopDelay = 20000
        Me.ultraToolTipManager1.ContainingControl = Me
        '
        'lblShowToolTip4
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = resources.GetString("resource.BoldAsString4")
        Appearance5.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints4"), Single)
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblShowToolTip4.Appearance = Appearance5
        Me.lblShowToolTip4.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip4, "lblShowToolTip4")
        Me.lblShowToolTip4.Name = "lblShowToolTip4"
        '
        'lblShowToolTip3
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = resources.GetString("resource.BoldAsString5")
        Appearance6.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints5"), Single)
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblShowToolTip3.Appearance = Appearance6
        Me.lblShowToolTip3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip3, "lblShowToolTip3")
        Me.lblShowToolTip3.Name = "lblShowToolTip3"
        '
        'lblShowToolTip2
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = resources.GetString("resource.BoldAsString6")
        Appearance7.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints6"), Single)
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblShowToolTip2.Appearance = Appearance7
        Me.lblShowToolTip2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip2, "lblShowToolTip2")
        Me.lblShowToolTip2.Name = "lblShowToolTip2"
        '
        'lblShowToolTip1
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = resources.GetString("resource.BoldAsString7")
        Appearance8.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints7"), Single)
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblShowToolTip1.Appearance = Appearance8
        Me.lblShowToolTip1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblShowToolTip1, "lblShowToolTip1")
        Me.lblShowToolTip1.Name = "lblShowToolTip1"
        '
        'ultraToolTipManagerInstructions
        '
        Me.ultraToolTipManagerInstructions.ContainingControl = Me
        Me.ultraToolTipManagerInstructions.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        resources.ApplyResources(Me.ultraToolTipManagerInstructions, "ultraToolTipManagerInstructions")
        '
        'lblInstructions
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = resources.GetString("resource.BoldAsString8")
        Appearance9.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints8"), Single)
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblInstructions.Appearance = Appearance9
        Me.lblInstructions.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dashed
        resources.ApplyResources(Me.lblInstructions, "lblInstructions")
        Me.lblInstructions.Name = "lblInstructions"
        resources.ApplyResources(UltraToolTipInfo1, "UltraToolTipInfo1")
        Me.ultraToolTipManagerInstructions.SetUltraToolTip(Me.lblInstructions, UltraToolTipInfo1)
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.lblShowToolTip6)
        Me.Controls.Add(Me.lblShowToolTip5)
        Me.Controls.Add(Me.lblShowToolTip4)
        Me.Controls.Add(Me.lblShowToolTip3)
        Me.Controls.Add(Me.lblShowToolTip2)
        Me.Controls.Add(Me.lblShowToolTip1)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.lblShowToolTip8)
        Me.Controls.Add(Me.lblShowToolTip7)
        Me.Name = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
