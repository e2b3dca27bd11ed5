<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Label")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.UltraLabel_SampleDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox_Foreground = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btn_ForegroundGreen = New System.Windows.Forms.Button()
        Me.btn_ForegroundRed = New System.Windows.Forms.Button()
        Me.btn_ForegroundBlue = New System.Windows.Forms.Button()
        Me.UltraGroupBox_Background = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btn_ForegroundYellow = New System.Windows.Forms.Button()
        Me.btn_ForegroundPink = New System.Windows.Forms.Button()
        Me.btn_ForegroundSkyBlue = New System.Windows.Forms.Button()
        Me.UltraCheckEditor_FontStrikeout = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckEditor_FontBold = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraCheckEditor_FontItalic = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox_Foreground, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox_Foreground.SuspendLayout()
        CType(Me.UltraGroupBox_Background, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox_Background.SuspendLayout()
        CType(Me.UltraCheckEditor_FontStrikeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor_FontBold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor_FontItalic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraLabel_SampleDescription)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGrid1)
        Me.SplitContainer1.TabStop = False
        '
        'UltraLabel_SampleDescription
        '
        resources.ApplyResources(Me.UltraLabel_SampleDescription, "UltraLabel_SampleDescription")
        Me.UltraLabel_SampleDescription.Name = "UltraLabel_SampleDescription"
        '
        'UltraGroupBox2
        '
        resources.ApplyResources(Me.UltraGroupBox2, "UltraGroupBox2")
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox2.Controls.Add(Me.UltraComboEditor1)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        '
        'UltraComboEditor1
        '
        resources.ApplyResources(Me.UltraComboEditor1, "UltraComboEditor1")
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        '
        'UltraGroupBox1
        '
        resources.ApplyResources(Me.UltraGroupBox1, "UltraGroupBox1")
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox_Foreground)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox_Background)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCheckEditor_FontStrikeout)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCheckEditor_FontBold)
        Me.UltraGroupBox1.Controls.Add(Me.UltraCheckEditor_FontItalic)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        '
        'UltraGroupBox_Foreground
        '
        Me.UltraGroupBox_Foreground.Controls.Add(Me.btn_ForegroundGreen)
        Me.UltraGroupBox_Foreground.Controls.Add(Me.btn_ForegroundRed)
        Me.UltraGroupBox_Foreground.Controls.Add(Me.btn_ForegroundBlue)
        resources.ApplyResources(Me.UltraGroupBox_Foreground, "UltraGroupBox_Foreground")
        Me.UltraGroupBox_Foreground.Name = "UltraGroupBox_Foreground"
        '
        'btn_ForegroundGreen
        '
        Me.btn_ForegroundGreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btn_ForegroundGreen, "btn_ForegroundGreen")
        Me.btn_ForegroundGreen.Name = "btn_ForegroundGreen"
        Me.btn_ForegroundGreen.UseVisualStyleBackColor = False
        '
        'btn_ForegroundRed
        '
        Me.btn_ForegroundRed.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.btn_ForegroundRed, "btn_ForegroundRed")
        Me.btn_ForegroundRed.Name = "btn_ForegroundRed"
        Me.btn_ForegroundRed.UseVisualStyleBackColor = False
        '
        'btn_ForegroundBlue
        '
        Me.btn_ForegroundBlue.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btn_ForegroundBlue, "btn_ForegroundBlue")
        Me.btn_ForegroundBlue.Name = "btn_ForegroundBlue"
        Me.btn_ForegroundBlue.UseVisualStyleBackColor = False
        '
        'UltraGroupBox_Background
        '
        Me.UltraGroupBox_Background.Controls.Add(Me.btn_ForegroundYellow)
        Me.UltraGroupBox_Background.Controls.Add(Me.btn_ForegroundPink)
        Me.UltraGroupBox_Background.Controls.Add(Me.btn_ForegroundSkyBlue)
        resources.ApplyResources(Me.UltraGroupBox_Background, "UltraGroupBox_Background")
        Me.UltraGroupBox_Background.Name = "UltraGroupBox_Background"
        '
        'btn_ForegroundYellow
        '
        Me.btn_ForegroundYellow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btn_ForegroundYellow, "btn_ForegroundYellow")
        Me.btn_ForegroundYellow.Name = "btn_ForegroundYellow"
        Me.btn_ForegroundYellow.UseVisualStyleBackColor = False
        '
        'btn_ForegroundPink
        '
        Me.btn_ForegroundPink.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btn_ForegroundPink, "btn_ForegroundPink")
        Me.btn_ForegroundPink.Name = "btn_ForegroundPink"
        Me.btn_ForegroundPink.UseVisualStyleBackColor = False
        '
        'btn_ForegroundSkyBlue
        '
        Me.btn_ForegroundSkyBlue.BackColor = System.Drawing.Color.DeepSkyBlue
        resources.ApplyResources(Me.btn_ForegroundSkyBlue, "btn_ForegroundSkyBlue")
        Me.btn_ForegroundSkyBlue.Name = "btn_ForegroundSkyBlue"
        Me.btn_ForegroundSkyBlue.UseVisualStyleBackColor = False
        '
        'UltraCheckEditor_FontStrikeout
        '
        resources.ApplyResources(Me.UltraCheckEditor_FontStrikeout, "UltraCheckEditor_FontStrikeout")
        Me.UltraCheckEditor_FontStrikeout.Name = "UltraCheckEditor_FontStrikeout"
        '
        'UltraCheckEditor_FontBold
        '
        resources.ApplyResources(Me.UltraCheckEditor_FontBold, "UltraCheckEditor_FontBold")
        Me.UltraCheckEditor_FontBold.Name = "UltraCheckEditor_FontBold"
        '
        'UltraCheckEditor_FontItalic
        '
        resources.ApplyResources(Me.UltraCheckEditor_FontItalic, "UltraCheckEditor_FontItalic")
        Me.UltraCheckEditor_FontItalic.Name = "UltraCheckEditor_FontItalic"
        '
        'UltraGrid1
        '
        resources.ApplyResources(Me.UltraGrid1, "UltraGrid1")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 120
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.True
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Name = "UltraGrid1"
        '
        'MainForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "MainForm"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox_Foreground, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox_Foreground.ResumeLayout(False)
        CType(Me.UltraGroupBox_Background, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox_Background.ResumeLayout(False)
        CType(Me.UltraCheckEditor_FontStrikeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor_FontBold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor_FontItalic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraLabel_SampleDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox_Background As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox_Foreground As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraCheckEditor_FontStrikeout As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckEditor_FontItalic As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckEditor_FontBold As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btn_ForegroundYellow As System.Windows.Forms.Button
    Friend WithEvents btn_ForegroundPink As System.Windows.Forms.Button
    Friend WithEvents btn_ForegroundSkyBlue As System.Windows.Forms.Button
    Friend WithEvents btn_ForegroundGreen As System.Windows.Forms.Button
    Friend WithEvents btn_ForegroundRed As System.Windows.Forms.Button
    Friend WithEvents btn_ForegroundBlue As System.Windows.Forms.Button
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox

End Class
