Partial Public Class frmBalanceSheet

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
	Friend WithEvents ultraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
	Friend WithEvents ulCurrentBalance As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents ulPayable As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents ulReceivable As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents uceStartingBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
	Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents ugBalanceSheet As Infragistics.Win.UltraWinGrid.UltraGrid

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBalanceSheet))
      Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Date1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Date")
      Dim Item_Description As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Item Description")
      Dim Received As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Received")
      Dim Payment As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Payment")
      Dim Balance As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Balance")
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
      Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Date")
      Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Item Description")
      Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Received")
      Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Payment")
      Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balance")
      Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
      Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
      Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
      Me.ultraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
      Me.ulCurrentBalance = New Infragistics.Win.Misc.UltraLabel()
      Me.ulPayable = New Infragistics.Win.Misc.UltraLabel()
      Me.ulReceivable = New Infragistics.Win.Misc.UltraLabel()
      Me.uceStartingBalance = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
      Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
      Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
      Me.ugBalanceSheet = New Infragistics.Win.UltraWinGrid.UltraGrid()
      CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.uceStartingBalance, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ugBalanceSheet, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'ultraLabel4
      '
      resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
      resources.ApplyResources(Appearance1, "Appearance1")
      Me.ultraLabel4.Appearance = Appearance1
      Me.ultraLabel4.Name = "ultraLabel4"
      '
      'ultraLabel3
      '
      resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
      resources.ApplyResources(Appearance2, "Appearance2")
      Me.ultraLabel3.Appearance = Appearance2
      Me.ultraLabel3.Name = "ultraLabel3"
      '
      'ultraDataSource1
      '
      Date1.DataType = GetType(Date)
      Received.DataType = GetType(Decimal)
      Payment.DataType = GetType(Decimal)
      Balance.DataType = GetType(Decimal)
      Me.ultraDataSource1.Band.Columns.AddRange(New Object() {Date1, Item_Description, Received, Payment, Balance})
      Me.ultraDataSource1.Rows.AddRange(New Object() {New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 7, 16, 0, 0, 0, 0), "Received", New Decimal(New Integer() {500, 0, 0, 0}), "Payment", New Decimal(New Integer() {205, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 7, 23, 0, 0, 0, 0), "Received", New Decimal(New Integer() {498, 0, 0, 0}), "Payment", New Decimal(New Integer() {200, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 7, 30, 0, 0, 0, 0), "Received", New Decimal(New Integer() {470, 0, 0, 0}), "Payment", New Decimal(New Integer() {105, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 8, 6, 0, 0, 0, 0), "Received", New Decimal(New Integer() {511, 0, 0, 0}), "Payment", New Decimal(New Integer() {403, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 8, 13, 0, 0, 0, 0), "Received", New Decimal(New Integer() {512, 0, 0, 0}), "Payment", New Decimal(New Integer() {345, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 8, 20, 0, 0, 0, 0), "Received", New Decimal(New Integer() {501, 0, 0, 0}), "Payment", New Decimal(New Integer() {672, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 8, 27, 0, 0, 0, 0), "Received", New Decimal(New Integer() {502, 0, 0, 0}), "Payment", New Decimal(New Integer() {1005, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 9, 3, 0, 0, 0, 0), "Received", New Decimal(New Integer() {485, 0, 0, 0}), "Payment", New Decimal(New Integer() {137, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 9, 10, 0, 0, 0, 0), "Received", New Decimal(New Integer() {497, 0, 0, 0}), "Payment", New Decimal(New Integer() {932, 0, 0, 0})}), New Infragistics.Win.UltraWinDataSource.UltraDataRow(New Object() {"Date", New Date(2004, 9, 17, 0, 0, 0, 0), "Received", New Decimal(New Integer() {450, 0, 0, 0}), "Payment", New Decimal(New Integer() {555, 0, 0, 0})})})
      '
      'ultraCalcManager1
      '
      Me.ultraCalcManager1.ContainingControl = Me
      '
      'ulCurrentBalance
      '
      resources.ApplyResources(Me.ulCurrentBalance, "ulCurrentBalance")
      Appearance3.BackColor = System.Drawing.Color.LightSkyBlue
      Me.ulCurrentBalance.Appearance = Appearance3
      Me.ulCurrentBalance.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
      Me.ultraCalcManager1.SetCalcSettings(Me.ulCurrentBalance, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "", Nothing, Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.Default, Nothing))
      Me.ulCurrentBalance.Name = "ulCurrentBalance"
      Me.ulCurrentBalance.WrapText = False
      '
      'ulPayable
      '
      resources.ApplyResources(Me.ulPayable, "ulPayable")
      Appearance4.BackColor = System.Drawing.Color.LightSkyBlue
      Me.ulPayable.Appearance = Appearance4
      Me.ulPayable.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
      Me.ultraCalcManager1.SetCalcSettings(Me.ulPayable, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "", Nothing, Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.Default, Nothing))
      Me.ulPayable.Name = "ulPayable"
      Me.ulPayable.WrapText = False
      '
      'ulReceivable
      '
      resources.ApplyResources(Me.ulReceivable, "ulReceivable")
      Appearance5.BackColor = System.Drawing.Color.LightSkyBlue
      Me.ulReceivable.Appearance = Appearance5
      Me.ulReceivable.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
      Me.ultraCalcManager1.SetCalcSettings(Me.ulReceivable, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "", Nothing, Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.Default, Nothing))
      Me.ulReceivable.Name = "ulReceivable"
      Me.ulReceivable.WrapText = False
      '
      'uceStartingBalance
      '
      Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.uceStartingBalance.Appearance = Appearance6
      Me.uceStartingBalance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.ultraCalcManager1.SetCalcSettings(Me.uceStartingBalance, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "ValueObject", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.Default, Nothing))
      resources.ApplyResources(Me.uceStartingBalance, "uceStartingBalance")
      Me.uceStartingBalance.Name = "uceStartingBalance"
      Me.uceStartingBalance.Value = New Decimal(New Integer() {3000, 0, 0, 0})
      '
      'ultraLabel2
      '
      resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
      resources.ApplyResources(Appearance7, "Appearance7")
      Me.ultraLabel2.Appearance = Appearance7
      Me.ultraLabel2.Name = "ultraLabel2"
      '
      'ultraLabel1
      '
      resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
      Me.ultraLabel1.Name = "ultraLabel1"
      '
      'ugBalanceSheet
      '
      resources.ApplyResources(Me.ugBalanceSheet, "ugBalanceSheet")
      Me.ugBalanceSheet.CalcManager = Me.ultraCalcManager1
      Me.ugBalanceSheet.Cursor = System.Windows.Forms.Cursors.Default
      Me.ugBalanceSheet.DataSource = Me.ultraDataSource1
      UltraGridColumn1.Header.VisiblePosition = 0
      UltraGridColumn2.Header.VisiblePosition = 1
      Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
      UltraGridColumn3.CellAppearance = Appearance8
      UltraGridColumn3.Header.VisiblePosition = 2
      Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
      UltraGridColumn4.CellAppearance = Appearance9
      UltraGridColumn4.Header.VisiblePosition = 3
      Appearance10.BackColor = System.Drawing.Color.LightSkyBlue
      UltraGridColumn5.CellAppearance = Appearance10
      UltraGridColumn5.Header.VisiblePosition = 4
      UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
      Me.ugBalanceSheet.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
      Appearance11.BackColor = System.Drawing.SystemColors.Window
      Appearance11.ForeColor = System.Drawing.SystemColors.WindowText
      Me.ugBalanceSheet.DisplayLayout.Override.AddRowCellAppearance = Appearance11
      Me.ugBalanceSheet.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
      Appearance12.BackColor = System.Drawing.SystemColors.Window
      Appearance12.ForeColor = System.Drawing.SystemColors.WindowText
      Me.ugBalanceSheet.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
      Me.ugBalanceSheet.Name = "ugBalanceSheet"
      '
      'frmBalanceSheet
      '
      resources.ApplyResources(Me, "$this")
      Me.Controls.Add(Me.ulCurrentBalance)
      Me.Controls.Add(Me.ulPayable)
      Me.Controls.Add(Me.ulReceivable)
      Me.Controls.Add(Me.uceStartingBalance)
      Me.Controls.Add(Me.ultraLabel2)
      Me.Controls.Add(Me.ultraLabel1)
      Me.Controls.Add(Me.ugBalanceSheet)
      Me.Controls.Add(Me.ultraLabel4)
      Me.Controls.Add(Me.ultraLabel3)
      Me.Name = "frmBalanceSheet"
      CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.uceStartingBalance, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ugBalanceSheet, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub

End Class
