Partial Class FormulaBuilderAtRunTime
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormulaBuilderAtRunTime))
        Me.label1 = New System.Windows.Forms.Label()
        Me.buttonSelectedColumnFormulaBuilder = New System.Windows.Forms.Button()
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.ultraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'buttonSelectedColumnFormulaBuilder
        '
        resources.ApplyResources(Me.buttonSelectedColumnFormulaBuilder, "buttonSelectedColumnFormulaBuilder")
        Me.buttonSelectedColumnFormulaBuilder.Name = "buttonSelectedColumnFormulaBuilder"
        '
        'textBox1
        '
        resources.ApplyResources(Me.textBox1, "textBox1")
        Me.textBox1.Name = "textBox1"
        Me.textBox1.ReadOnly = True
        '
        'ultraCalcManager1
        '
        Me.ultraCalcManager1.ContainingControl = Me
        '
        'ultraGrid1
        '
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.CalcManager = Me.ultraCalcManager1
        Me.ultraGrid1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'FormulaBuilderAtRunTime
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.buttonSelectedColumnFormulaBuilder)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.ultraGrid1)
        Me.Controls.Add(Me.label1)
        Me.Name = "FormulaBuilderAtRunTime"
        CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents buttonSelectedColumnFormulaBuilder As System.Windows.Forms.Button
    Friend WithEvents textBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ultraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
