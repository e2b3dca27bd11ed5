Partial Class frmMortgageCalculator
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents grdPaymentSchedule As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents grdCalcPayment As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdCalculatePayment As System.Windows.Forms.Button
    Friend WithEvents cmdCalcPaymentSchedule As System.Windows.Forms.Button
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMortgageCalculator))
        Me.splitter1 = New System.Windows.Forms.Splitter()
        Me.grdPaymentSchedule = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.grdCalcPayment = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmdCalculatePayment = New System.Windows.Forms.Button()
        Me.cmdCalcPaymentSchedule = New System.Windows.Forms.Button()
        CType(Me.grdPaymentSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.grdCalcPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' splitter1
        ' 
        Me.splitter1.BackColor = System.Drawing.SystemColors.ControlDark
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        ' 
        ' grdPaymentSchedule
        ' 
        Me.grdPaymentSchedule.CalcManager = Me.UltraCalcManager1
        Me.grdPaymentSchedule.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.grdPaymentSchedule, "grdPaymentSchedule")
        Me.grdPaymentSchedule.Name = "grdPaymentSchedule"
        ' 
        ' UltraCalcManager1
        ' 
        Me.UltraCalcManager1.ContainingControl = Me
        ' 
        ' panel1
        ' 
        Me.panel1.Controls.Add(Me.panel2)
        Me.panel1.Controls.Add(Me.cmdCalculatePayment)
        Me.panel1.Controls.Add(Me.cmdCalcPaymentSchedule)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        ' 
        ' panel2
        ' 
        Me.panel2.Controls.Add(Me.grdCalcPayment)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        ' 
        ' grdCalcPayment
        ' 
        Me.grdCalcPayment.CalcManager = Me.UltraCalcManager1
        resources.ApplyResources(Me.grdCalcPayment, "grdCalcPayment")
        Me.grdCalcPayment.Name = "grdCalcPayment"
        ' 
        ' cmdCalculatePayment
        ' 
        resources.ApplyResources(Me.cmdCalculatePayment, "cmdCalculatePayment")
        Me.cmdCalculatePayment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmdCalculatePayment.Name = "cmdCalculatePayment"
        ' 
        ' cmdCalcPaymentSchedule
        ' 
        resources.ApplyResources(Me.cmdCalcPaymentSchedule, "cmdCalcPaymentSchedule")
        Me.cmdCalcPaymentSchedule.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.cmdCalcPaymentSchedule.Name = "cmdCalcPaymentSchedule"
        ' 
        ' frmMortgageCalculator
        ' 
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.grdPaymentSchedule)
        Me.Controls.Add(Me.panel1)
        Me.Name = "frmMortgageCalculator"
        CType(Me.grdPaymentSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        CType(Me.grdCalcPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub 'InitializeComponent

#End Region ' Windows Form Designer generated code

End Class 'frmMortgageCalculator
