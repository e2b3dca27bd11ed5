<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim Index As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Index")
        Dim Checked_Text As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Checked Text")
        Dim Index1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Index")
        Dim Checked_Text1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Checked Text")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ultraSpellChecker1 = New Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker(Me.components)
        Me.tbSpellChecked = New System.Windows.Forms.TextBox()
        Me.spellingContextMenu = New System.Windows.Forms.ContextMenu()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btSpellCheckRtbModally = New Infragistics.Win.Misc.UltraButton()
        Me.rtbSpellChecked = New System.Windows.Forms.RichTextBox()
        Me.btSpellCheckRtbNonModally = New Infragistics.Win.Misc.UltraButton()
        Me.pnlUserDictionary = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btAddToUserDictionary = New Infragistics.Win.Misc.UltraButton()
        Me.lbUserDictionary = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.btRemoveFromUserDictionary = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btRemoveAutoCorrection = New Infragistics.Win.Misc.UltraButton()
        Me.cbUserDictionary = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btAddAutoCorrection = New Infragistics.Win.Misc.UltraButton()
        Me.lvAutoCorrections = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btSpellCheckTbModally = New Infragistics.Win.Misc.UltraButton()
        Me.btSpellCheckTbNonModally = New Infragistics.Win.Misc.UltraButton()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btSpellCheckUteModally = New Infragistics.Win.Misc.UltraButton()
        Me.btSpellCheckUteNonModally = New Infragistics.Win.Misc.UltraButton()
        Me.uteSpellChecked = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btSpellCheckUgModally = New Infragistics.Win.Misc.UltraButton()
        Me.ugSpellChecked = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        CType(Me.ultraSpellChecker1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.pnlUserDictionary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUserDictionary.SuspendLayout()
        CType(Me.lbUserDictionary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUserDictionary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lvAutoCorrections, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.uteSpellChecked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.ugSpellChecked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.ultraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraSpellChecker1
        '
        Me.ultraSpellChecker1.ContainingControl = Me
        Me.ultraSpellChecker1.Mode = Infragistics.Win.UltraWinSpellChecker.SpellCheckingMode.AsYouType
        Me.ultraSpellChecker1.ShowDialogsModal = False
        '
        'tbSpellChecked
        '
        resources.ApplyResources(Me.tbSpellChecked, "tbSpellChecked")
        Me.tbSpellChecked.ContextMenu = Me.spellingContextMenu
        Me.tbSpellChecked.Name = "tbSpellChecked"
        Me.ultraSpellChecker1.SetSpellCheckerSettings(Me.tbSpellChecked, New Infragistics.Win.UltraWinSpellChecker.SpellCheckerSettings(True))
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.btSpellCheckRtbModally)
        Me.ultraTabPageControl1.Controls.Add(Me.rtbSpellChecked)
        Me.ultraTabPageControl1.Controls.Add(Me.btSpellCheckRtbNonModally)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'btSpellCheckRtbModally
        '
        resources.ApplyResources(Me.btSpellCheckRtbModally, "btSpellCheckRtbModally")
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckRtbModally.Appearance = Appearance1
        Me.btSpellCheckRtbModally.Name = "btSpellCheckRtbModally"
        '
        'rtbSpellChecked
        '
        resources.ApplyResources(Me.rtbSpellChecked, "rtbSpellChecked")
        Me.rtbSpellChecked.ContextMenu = Me.spellingContextMenu
        Me.rtbSpellChecked.Name = "rtbSpellChecked"
        '
        'btSpellCheckRtbNonModally
        '
        resources.ApplyResources(Me.btSpellCheckRtbNonModally, "btSpellCheckRtbNonModally")
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckRtbNonModally.Appearance = Appearance2
        Me.btSpellCheckRtbNonModally.Name = "btSpellCheckRtbNonModally"
        '
        'pnlUserDictionary
        '
        resources.ApplyResources(Me.pnlUserDictionary, "pnlUserDictionary")
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.pnlUserDictionary.Appearance = Appearance3
        Me.pnlUserDictionary.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftFlat
        Me.pnlUserDictionary.Controls.Add(Me.btAddToUserDictionary)
        Me.pnlUserDictionary.Controls.Add(Me.lbUserDictionary)
        Me.pnlUserDictionary.Controls.Add(Me.ultraLabel2)
        Me.pnlUserDictionary.Controls.Add(Me.btRemoveFromUserDictionary)
        Me.pnlUserDictionary.Name = "pnlUserDictionary"
        '
        'btAddToUserDictionary
        '
        resources.ApplyResources(Me.btAddToUserDictionary, "btAddToUserDictionary")
        Me.btAddToUserDictionary.Name = "btAddToUserDictionary"
        '
        'lbUserDictionary
        '
        resources.ApplyResources(Me.lbUserDictionary, "lbUserDictionary")
        Me.lbUserDictionary.Name = "lbUserDictionary"
        Me.lbUserDictionary.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lbUserDictionary.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'btRemoveFromUserDictionary
        '
        resources.ApplyResources(Me.btRemoveFromUserDictionary, "btRemoveFromUserDictionary")
        Me.btRemoveFromUserDictionary.Name = "btRemoveFromUserDictionary"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.ultraLabel1.Appearance = Appearance7
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'btRemoveAutoCorrection
        '
        resources.ApplyResources(Me.btRemoveAutoCorrection, "btRemoveAutoCorrection")
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.btRemoveAutoCorrection.Appearance = Appearance4
        Me.btRemoveAutoCorrection.Name = "btRemoveAutoCorrection"
        '
        'cbUserDictionary
        '
        Me.cbUserDictionary.BackColor = System.Drawing.Color.Transparent
        Me.cbUserDictionary.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.cbUserDictionary, "cbUserDictionary")
        Me.cbUserDictionary.Name = "cbUserDictionary"
        '
        'btAddAutoCorrection
        '
        resources.ApplyResources(Me.btAddAutoCorrection, "btAddAutoCorrection")
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.btAddAutoCorrection.Appearance = Appearance5
        Me.btAddAutoCorrection.Name = "btAddAutoCorrection"
        '
        'lvAutoCorrections
        '
        resources.ApplyResources(Me.lvAutoCorrections, "lvAutoCorrections")
        Me.lvAutoCorrections.MainColumn.Sorting = Infragistics.Win.UltraWinListView.Sorting.Ascending
        Me.lvAutoCorrections.MainColumn.Text = resources.GetString("lvAutoCorrections.MainColumn.Text")
        Me.lvAutoCorrections.MainColumn.Width = 200
        Me.lvAutoCorrections.Name = "lvAutoCorrections"
        UltraListViewSubItemColumn1.Key = "SubItemColumn 0"
        resources.ApplyResources(UltraListViewSubItemColumn1, "UltraListViewSubItemColumn1")
        UltraListViewSubItemColumn1.Width = 200
        Me.lvAutoCorrections.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lvAutoCorrections.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lvAutoCorrections.ViewSettingsDetails.AllowColumnMoving = False
        Me.lvAutoCorrections.ViewSettingsDetails.FullRowSelect = True
        Me.lvAutoCorrections.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.btSpellCheckTbModally)
        Me.ultraTabPageControl2.Controls.Add(Me.btSpellCheckTbNonModally)
        Me.ultraTabPageControl2.Controls.Add(Me.tbSpellChecked)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'btSpellCheckTbModally
        '
        resources.ApplyResources(Me.btSpellCheckTbModally, "btSpellCheckTbModally")
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckTbModally.Appearance = Appearance8
        Me.btSpellCheckTbModally.Name = "btSpellCheckTbModally"
        '
        'btSpellCheckTbNonModally
        '
        resources.ApplyResources(Me.btSpellCheckTbNonModally, "btSpellCheckTbNonModally")
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckTbNonModally.Appearance = Appearance9
        Me.btSpellCheckTbNonModally.Name = "btSpellCheckTbNonModally"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.btSpellCheckUteModally)
        Me.ultraTabPageControl3.Controls.Add(Me.btSpellCheckUteNonModally)
        Me.ultraTabPageControl3.Controls.Add(Me.uteSpellChecked)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'btSpellCheckUteModally
        '
        resources.ApplyResources(Me.btSpellCheckUteModally, "btSpellCheckUteModally")
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckUteModally.Appearance = Appearance10
        Me.btSpellCheckUteModally.Name = "btSpellCheckUteModally"
        '
        'btSpellCheckUteNonModally
        '
        resources.ApplyResources(Me.btSpellCheckUteNonModally, "btSpellCheckUteNonModally")
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckUteNonModally.Appearance = Appearance11
        Me.btSpellCheckUteNonModally.Name = "btSpellCheckUteNonModally"
        '
        'uteSpellChecked
        '
        Me.uteSpellChecked.AlwaysInEditMode = True
        resources.ApplyResources(Me.uteSpellChecked, "uteSpellChecked")
        Me.uteSpellChecked.ContextMenu = Me.spellingContextMenu
        Me.uteSpellChecked.Name = "uteSpellChecked"
        Me.uteSpellChecked.SpellChecker = Me.ultraSpellChecker1
        '
        'ultraTabPageControl4
        '
        Me.ultraTabPageControl4.Controls.Add(Me.btSpellCheckUgModally)
        Me.ultraTabPageControl4.Controls.Add(Me.ugSpellChecked)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'btSpellCheckUgModally
        '
        resources.ApplyResources(Me.btSpellCheckUgModally, "btSpellCheckUgModally")
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.btSpellCheckUgModally.Appearance = Appearance6
        Me.btSpellCheckUgModally.Name = "btSpellCheckUgModally"
        '
        'ugSpellChecked
        '
        resources.ApplyResources(Me.ugSpellChecked, "ugSpellChecked")
        Me.ugSpellChecked.ContextMenu = Me.spellingContextMenu
        Me.ugSpellChecked.DataSource = Me.ultraDataSource1
        Index.Header.VisiblePosition = 0
        Checked_Text.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Checked_Text.Header.VisiblePosition = 1
        Checked_Text.SpellChecker = Me.ultraSpellChecker1
        Checked_Text.Width = 379
        UltraGridBand1.Columns.AddRange(New Object() {Index, Checked_Text})
        Me.ugSpellChecked.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugSpellChecked.Name = "ugSpellChecked"
        '
        'ultraDataSource1
        '
        Index1.DataType = GetType(Integer)
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {Index1, Checked_Text1})
        Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Index", 1, "Checked Text", resources.GetString("ultraDataSource1.Rows")}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Index", 2, "Checked Text", resources.GetString("ultraDataSource1.Rows1")})})
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.pnlUserDictionary, Me.ultraLabel1, Me.btRemoveAutoCorrection, Me.cbUserDictionary, Me.btAddAutoCorrection, Me.lvAutoCorrections})
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "ultraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "ultraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab3, "ultraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab4, "ultraTab4")
        UltraTab4.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.ultraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'ultraTabSharedControlsPage1
        '
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.pnlUserDictionary)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.ultraLabel1)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.btRemoveAutoCorrection)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.cbUserDictionary)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.btAddAutoCorrection)
        Me.ultraTabSharedControlsPage1.Controls.Add(Me.lvAutoCorrections)
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Name = "Form1"
        CType(Me.ultraSpellChecker1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        CType(Me.pnlUserDictionary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUserDictionary.ResumeLayout(False)
        CType(Me.lbUserDictionary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUserDictionary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lvAutoCorrections, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.ultraTabPageControl3.PerformLayout()
        CType(Me.uteSpellChecked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl4.ResumeLayout(False)
        CType(Me.ugSpellChecked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ultraTabSharedControlsPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ultraSpellChecker1 As Infragistics.Win.UltraWinSpellChecker.UltraSpellChecker
    Friend WithEvents rtbSpellChecked As System.Windows.Forms.RichTextBox
    Friend WithEvents spellingContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btAddAutoCorrection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btRemoveAutoCorrection As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cbUserDictionary As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents pnlUserDictionary As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbUserDictionary As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents btAddToUserDictionary As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btRemoveFromUserDictionary As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lvAutoCorrections As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btSpellCheckRtbNonModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btSpellCheckRtbModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btSpellCheckTbModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btSpellCheckTbNonModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbSpellChecked As System.Windows.Forms.TextBox
    Friend WithEvents uteSpellChecked As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btSpellCheckUteModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btSpellCheckUteNonModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents btSpellCheckUgModally As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ugSpellChecked As Infragistics.Win.UltraWinGrid.UltraGrid

End Class
