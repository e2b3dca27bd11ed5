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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Exclamation")
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Exclamation")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("System")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtComboListSeparator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lstSelectedComboItems = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.btnResetCombo = New Infragistics.Win.Misc.UltraButton()
        Me.btnCheckAllCombo = New Infragistics.Win.Misc.UltraButton()
        Me.btnUncheckAllCombo = New Infragistics.Win.Misc.UltraButton()
        Me.cmbComboItemCheckArea = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbComboEditorValueSource = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.txtComboEditorListSeparator = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.lstComboEditorIndeterminateItems = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ultraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.lstComboEditorSelectedItems = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.cmbComboEditorCheckBoxStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.btnResetComboEditor = New Infragistics.Win.Misc.UltraButton()
        Me.cmbComboEditorCheckBoxAlignment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCheckAllComboEditor = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnUncheckAllComboEditor = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbComboEditorEditorValueSource = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbComboEditorItemCheckArea = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.txtComboListSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstSelectedComboItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComboItemCheckArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComboEditorValueSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComboEditorListSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstComboEditorIndeterminateItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstComboEditorSelectedItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComboEditorCheckBoxStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComboEditorCheckBoxAlignment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComboEditorEditorValueSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComboEditorItemCheckArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtComboListSeparator
        '
        resources.ApplyResources(Me.txtComboListSeparator, "txtComboListSeparator")
        Me.txtComboListSeparator.MaxLength = 3
        Me.txtComboListSeparator.Name = "txtComboListSeparator"
        '
        'ultraLabel5
        '
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraLabel5.Appearance = Appearance1
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'lstSelectedComboItems
        '
        resources.ApplyResources(Me.lstSelectedComboItems, "lstSelectedComboItems")
        Me.lstSelectedComboItems.Name = "lstSelectedComboItems"
        Me.lstSelectedComboItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstSelectedComboItems.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        Me.lstSelectedComboItems.ViewSettingsList.MultiColumn = False
        '
        'btnResetCombo
        '
        resources.ApplyResources(Me.btnResetCombo, "btnResetCombo")
        Me.btnResetCombo.Name = "btnResetCombo"
        '
        'btnCheckAllCombo
        '
        resources.ApplyResources(Me.btnCheckAllCombo, "btnCheckAllCombo")
        Me.btnCheckAllCombo.Name = "btnCheckAllCombo"
        '
        'btnUncheckAllCombo
        '
        resources.ApplyResources(Me.btnUncheckAllCombo, "btnUncheckAllCombo")
        Me.btnUncheckAllCombo.Name = "btnUncheckAllCombo"
        '
        'cmbComboItemCheckArea
        '
        Me.cmbComboItemCheckArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbComboItemCheckArea, "cmbComboItemCheckArea")
        Me.cmbComboItemCheckArea.Name = "cmbComboItemCheckArea"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraLabel3.Appearance = Appearance2
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'cmbComboEditorValueSource
        '
        Me.cmbComboEditorValueSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbComboEditorValueSource, "cmbComboEditorValueSource")
        Me.cmbComboEditorValueSource.Name = "cmbComboEditorValueSource"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.ultraLabel4.Appearance = Appearance3
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.ultraLabel2.Appearance = Appearance4
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.txtComboListSeparator)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBox1.Controls.Add(Me.lstSelectedComboItems)
        Me.ultraGroupBox1.Controls.Add(Me.btnResetCombo)
        Me.ultraGroupBox1.Controls.Add(Me.btnCheckAllCombo)
        Me.ultraGroupBox1.Controls.Add(Me.btnUncheckAllCombo)
        Me.ultraGroupBox1.Controls.Add(Me.cmbComboItemCheckArea)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBox1.Controls.Add(Me.cmbComboEditorValueSource)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBox1.Controls.Add(Me.ultraCombo)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.ultraLabel1.Appearance = Appearance5
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraCombo
        '
        resources.ApplyResources(Me.ultraCombo, "ultraCombo")
        Me.ultraCombo.DataSource = Me.ultraDataSource1
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1})
        Me.ultraCombo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraCombo.Name = "ultraCombo"
        '
        'ultraDataSource1
        '
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1})
        Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Golly"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Gosh"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Darn"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Shucks"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Gee-Wiz"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Great Scott"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Holy Mackeral"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Gadzooks"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Rats"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Phooey"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Drat"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Exclamation", "Balderdash"})})
        '
        'txtComboEditorListSeparator
        '
        resources.ApplyResources(Me.txtComboEditorListSeparator, "txtComboEditorListSeparator")
        Me.txtComboEditorListSeparator.MaxLength = 3
        Me.txtComboEditorListSeparator.Name = "txtComboEditorListSeparator"
        '
        'ultraLabel13
        '
        Appearance6.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance6.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraLabel13.Appearance = Appearance6
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        Me.ultraLabel13.Name = "ultraLabel13"
        '
        'ultraLabel12
        '
        Appearance7.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Appearance7.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints2"), Single)
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.ultraLabel12.Appearance = Appearance7
        resources.ApplyResources(Me.ultraLabel12, "ultraLabel12")
        Me.ultraLabel12.Name = "ultraLabel12"
        '
        'lstComboEditorIndeterminateItems
        '
        resources.ApplyResources(Me.lstComboEditorIndeterminateItems, "lstComboEditorIndeterminateItems")
        Me.lstComboEditorIndeterminateItems.Name = "lstComboEditorIndeterminateItems"
        Me.lstComboEditorIndeterminateItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstComboEditorIndeterminateItems.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        Me.lstComboEditorIndeterminateItems.ViewSettingsList.MultiColumn = False
        '
        'ultraComboEditor
        '
        Me.ultraComboEditor.DataMember = "Band 0"
        Me.ultraComboEditor.DataSource = Me.ultraDataSource2
        Me.ultraComboEditor.DisplayMember = "System"
        resources.ApplyResources(Me.ultraComboEditor, "ultraComboEditor")
        Me.ultraComboEditor.Name = "ultraComboEditor"
        Me.ultraComboEditor.ValueMember = "System"
        '
        'ultraDataSource2
        '
        Me.ultraDataSource2.Band.Columns.AddRange(New Object() {UltraDataColumn2})
        Me.ultraDataSource2.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "PC"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Mac"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Atari"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Commadore 64"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Nintendo"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Super Nintendo"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Sega Genesis"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "TurboGraphx 16"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Nintendo 64"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Wii"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Xbox 360"}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"System", "Playstation 3"})})
        '
        'lstComboEditorSelectedItems
        '
        resources.ApplyResources(Me.lstComboEditorSelectedItems, "lstComboEditorSelectedItems")
        Me.lstComboEditorSelectedItems.Name = "lstComboEditorSelectedItems"
        Me.lstComboEditorSelectedItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstComboEditorSelectedItems.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        Me.lstComboEditorSelectedItems.ViewSettingsList.MultiColumn = False
        '
        'cmbComboEditorCheckBoxStyle
        '
        Me.cmbComboEditorCheckBoxStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbComboEditorCheckBoxStyle, "cmbComboEditorCheckBoxStyle")
        Me.cmbComboEditorCheckBoxStyle.Name = "cmbComboEditorCheckBoxStyle"
        '
        'lblDescription
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.lblDescription.Appearance = Appearance8
        Me.lblDescription.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnResetComboEditor
        '
        resources.ApplyResources(Me.btnResetComboEditor, "btnResetComboEditor")
        Me.btnResetComboEditor.Name = "btnResetComboEditor"
        '
        'cmbComboEditorCheckBoxAlignment
        '
        Me.cmbComboEditorCheckBoxAlignment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbComboEditorCheckBoxAlignment, "cmbComboEditorCheckBoxAlignment")
        Me.cmbComboEditorCheckBoxAlignment.Name = "cmbComboEditorCheckBoxAlignment"
        '
        'btnCheckAllComboEditor
        '
        resources.ApplyResources(Me.btnCheckAllComboEditor, "btnCheckAllComboEditor")
        Me.btnCheckAllComboEditor.Name = "btnCheckAllComboEditor"
        '
        'ultraLabel7
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.ultraLabel7.Appearance = Appearance9
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'btnUncheckAllComboEditor
        '
        resources.ApplyResources(Me.btnUncheckAllComboEditor, "btnUncheckAllComboEditor")
        Me.btnUncheckAllComboEditor.Name = "btnUncheckAllComboEditor"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.ultraLabel6.Appearance = Appearance10
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'cmbComboEditorEditorValueSource
        '
        Me.cmbComboEditorEditorValueSource.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbComboEditorEditorValueSource, "cmbComboEditorEditorValueSource")
        Me.cmbComboEditorEditorValueSource.Name = "cmbComboEditorEditorValueSource"
        '
        'cmbComboEditorItemCheckArea
        '
        Me.cmbComboEditorItemCheckArea.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.cmbComboEditorItemCheckArea, "cmbComboEditorItemCheckArea")
        Me.cmbComboEditorItemCheckArea.Name = "cmbComboEditorItemCheckArea"
        '
        'ultraGroupBox2
        '
        Me.ultraGroupBox2.Controls.Add(Me.txtComboEditorListSeparator)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel13)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel12)
        Me.ultraGroupBox2.Controls.Add(Me.lstComboEditorIndeterminateItems)
        Me.ultraGroupBox2.Controls.Add(Me.ultraComboEditor)
        Me.ultraGroupBox2.Controls.Add(Me.lstComboEditorSelectedItems)
        Me.ultraGroupBox2.Controls.Add(Me.cmbComboEditorCheckBoxStyle)
        Me.ultraGroupBox2.Controls.Add(Me.btnResetComboEditor)
        Me.ultraGroupBox2.Controls.Add(Me.cmbComboEditorCheckBoxAlignment)
        Me.ultraGroupBox2.Controls.Add(Me.btnCheckAllComboEditor)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel7)
        Me.ultraGroupBox2.Controls.Add(Me.btnUncheckAllComboEditor)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel6)
        Me.ultraGroupBox2.Controls.Add(Me.cmbComboEditorEditorValueSource)
        Me.ultraGroupBox2.Controls.Add(Me.cmbComboEditorItemCheckArea)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel9)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel11)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel8)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel10)
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.ultraLabel9.Appearance = Appearance11
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'ultraLabel11
        '
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.ultraLabel11.Appearance = Appearance12
        resources.ApplyResources(Me.ultraLabel11, "ultraLabel11")
        Me.ultraLabel11.Name = "ultraLabel11"
        '
        'ultraLabel8
        '
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.ultraLabel8.Appearance = Appearance13
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'ultraLabel10
        '
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.ultraLabel10.Appearance = Appearance14
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        Me.ultraLabel10.Name = "ultraLabel10"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Controls.Add(Me.ultraGroupBox2)
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.Controls.Add(Me.lblDescription)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form1"
        CType(Me.txtComboListSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstSelectedComboItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComboItemCheckArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComboEditorValueSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.ultraCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComboEditorListSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstComboEditorIndeterminateItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstComboEditorSelectedItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComboEditorCheckBoxStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComboEditorCheckBoxAlignment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComboEditorEditorValueSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComboEditorItemCheckArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        Me.ultraGroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents txtComboListSeparator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lstSelectedComboItems As Infragistics.Win.UltraWinListView.UltraListView
    Private WithEvents btnResetCombo As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnCheckAllCombo As Infragistics.Win.Misc.UltraButton
    Private WithEvents btnUncheckAllCombo As Infragistics.Win.Misc.UltraButton
    Private WithEvents cmbComboItemCheckArea As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbComboEditorValueSource As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Private WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Private WithEvents txtComboEditorListSeparator As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents ultraLabel13 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel12 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lstComboEditorIndeterminateItems As Infragistics.Win.UltraWinListView.UltraListView
    Private WithEvents ultraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Private WithEvents lstComboEditorSelectedItems As Infragistics.Win.UltraWinListView.UltraListView
    Private WithEvents cmbComboEditorCheckBoxStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnResetComboEditor As Infragistics.Win.Misc.UltraButton
    Private WithEvents cmbComboEditorCheckBoxAlignment As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents btnCheckAllComboEditor As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnUncheckAllComboEditor As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbComboEditorEditorValueSource As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbComboEditorItemCheckArea As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel11 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel10 As Infragistics.Win.Misc.UltraLabel

End Class
