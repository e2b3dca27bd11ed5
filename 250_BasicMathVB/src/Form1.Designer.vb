Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.label2 = New System.Windows.Forms.Label()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtGrandTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtSumFunctionRTTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunctionRT4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunctionRT3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunctionRT2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunctionRT1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtAdditionRTTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAdditionRT4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAdditionRT3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAdditionRT2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAdditionRT1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtSumFunctionTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunction4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunction3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunction2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSumFunction1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAdditionTotal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAddition4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAddition3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAddition2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAddition1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ultraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.groupBox4.SuspendLayout()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox5.SuspendLayout()
        CType(Me.txtSumFunctionRTTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunctionRT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunctionRT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunctionRT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunctionRT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox6.SuspendLayout()
        CType(Me.txtAdditionRTTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdditionRT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdditionRT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdditionRT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdditionRT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        CType(Me.txtSumFunctionTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunction4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunction3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunction2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumFunction1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.txtAdditionTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddition4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddition3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddition1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.label1)
        Me.groupBox4.Controls.Add(Me.txtGrandTotal)
        Me.groupBox4.Controls.Add(Me.groupBox5)
        Me.groupBox4.Controls.Add(Me.groupBox6)
        resources.ApplyResources(Me.groupBox4, "groupBox4")
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.TabStop = False
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'txtGrandTotal
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtGrandTotal, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtGrandTotal, "txtGrandTotal")
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.ReadOnly = True
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.txtSumFunctionRTTotal)
        Me.groupBox5.Controls.Add(Me.txtSumFunctionRT4)
        Me.groupBox5.Controls.Add(Me.txtSumFunctionRT3)
        Me.groupBox5.Controls.Add(Me.txtSumFunctionRT2)
        Me.groupBox5.Controls.Add(Me.txtSumFunctionRT1)
        resources.ApplyResources(Me.groupBox5, "groupBox5")
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.TabStop = False
        '
        'txtSumFunctionRTTotal
        '
        resources.ApplyResources(Me.txtSumFunctionRTTotal, "txtSumFunctionRTTotal")
        Me.txtSumFunctionRTTotal.Name = "txtSumFunctionRTTotal"
        Me.txtSumFunctionRTTotal.ReadOnly = True
        '
        'txtSumFunctionRT4
        '
        resources.ApplyResources(Me.txtSumFunctionRT4, "txtSumFunctionRT4")
        Me.txtSumFunctionRT4.Name = "txtSumFunctionRT4"
        '
        'txtSumFunctionRT3
        '
        resources.ApplyResources(Me.txtSumFunctionRT3, "txtSumFunctionRT3")
        Me.txtSumFunctionRT3.Name = "txtSumFunctionRT3"
        '
        'txtSumFunctionRT2
        '
        resources.ApplyResources(Me.txtSumFunctionRT2, "txtSumFunctionRT2")
        Me.txtSumFunctionRT2.Name = "txtSumFunctionRT2"
        '
        'txtSumFunctionRT1
        '
        resources.ApplyResources(Me.txtSumFunctionRT1, "txtSumFunctionRT1")
        Me.txtSumFunctionRT1.Name = "txtSumFunctionRT1"
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.txtAdditionRTTotal)
        Me.groupBox6.Controls.Add(Me.txtAdditionRT4)
        Me.groupBox6.Controls.Add(Me.txtAdditionRT3)
        Me.groupBox6.Controls.Add(Me.txtAdditionRT2)
        Me.groupBox6.Controls.Add(Me.txtAdditionRT1)
        resources.ApplyResources(Me.groupBox6, "groupBox6")
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.TabStop = False
        '
        'txtAdditionRTTotal
        '
        resources.ApplyResources(Me.txtAdditionRTTotal, "txtAdditionRTTotal")
        Me.txtAdditionRTTotal.Name = "txtAdditionRTTotal"
        Me.txtAdditionRTTotal.ReadOnly = True
        '
        'txtAdditionRT4
        '
        resources.ApplyResources(Me.txtAdditionRT4, "txtAdditionRT4")
        Me.txtAdditionRT4.Name = "txtAdditionRT4"
        '
        'txtAdditionRT3
        '
        resources.ApplyResources(Me.txtAdditionRT3, "txtAdditionRT3")
        Me.txtAdditionRT3.Name = "txtAdditionRT3"
        '
        'txtAdditionRT2
        '
        resources.ApplyResources(Me.txtAdditionRT2, "txtAdditionRT2")
        Me.txtAdditionRT2.Name = "txtAdditionRT2"
        '
        'txtAdditionRT1
        '
        resources.ApplyResources(Me.txtAdditionRT1, "txtAdditionRT1")
        Me.txtAdditionRT1.Name = "txtAdditionRT1"
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.groupBox2)
        Me.groupBox3.Controls.Add(Me.groupBox1)
        resources.ApplyResources(Me.groupBox3, "groupBox3")
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.TabStop = False
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.txtSumFunctionTotal)
        Me.groupBox2.Controls.Add(Me.txtSumFunction4)
        Me.groupBox2.Controls.Add(Me.txtSumFunction3)
        Me.groupBox2.Controls.Add(Me.txtSumFunction2)
        Me.groupBox2.Controls.Add(Me.txtSumFunction1)
        resources.ApplyResources(Me.groupBox2, "groupBox2")
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.TabStop = False
        '
        'txtSumFunctionTotal
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtSumFunctionTotal, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "sum( [//txtSumFunction1] , [//txtSumFunction2] , [//txtSumFunction3] , [//txtSumFunction4] )", "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtSumFunctionTotal, "txtSumFunctionTotal")
        Me.txtSumFunctionTotal.Name = "txtSumFunctionTotal"
        Me.txtSumFunctionTotal.ReadOnly = True
        '
        'txtSumFunction4
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtSumFunction4, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtSumFunction4, "txtSumFunction4")
        Me.txtSumFunction4.Name = "txtSumFunction4"
        '
        'txtSumFunction3
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtSumFunction3, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtSumFunction3, "txtSumFunction3")
        Me.txtSumFunction3.Name = "txtSumFunction3"
        '
        'txtSumFunction2
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtSumFunction2, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtSumFunction2, "txtSumFunction2")
        Me.txtSumFunction2.Name = "txtSumFunction2"
        '
        'txtSumFunction1
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtSumFunction1, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtSumFunction1, "txtSumFunction1")
        Me.txtSumFunction1.Name = "txtSumFunction1"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.txtAdditionTotal)
        Me.groupBox1.Controls.Add(Me.txtAddition4)
        Me.groupBox1.Controls.Add(Me.txtAddition3)
        Me.groupBox1.Controls.Add(Me.txtAddition2)
        Me.groupBox1.Controls.Add(Me.txtAddition1)
        resources.ApplyResources(Me.groupBox1, "groupBox1")
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.TabStop = False
        '
        'txtAdditionTotal
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtAdditionTotal, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "[//txtAddition1] + [//txtAddition2] + [//txtAddition3] + [//txtAddition4]", "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtAdditionTotal, "txtAdditionTotal")
        Me.txtAdditionTotal.Name = "txtAdditionTotal"
        Me.txtAdditionTotal.ReadOnly = True
        '
        'txtAddition4
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtAddition4, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtAddition4, "txtAddition4")
        Me.txtAddition4.Name = "txtAddition4"
        '
        'txtAddition3
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtAddition3, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtAddition3, "txtAddition3")
        Me.txtAddition3.Name = "txtAddition3"
        '
        'txtAddition2
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtAddition2, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtAddition2, "txtAddition2")
        Me.txtAddition2.Name = "txtAddition2"
        '
        'txtAddition1
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.txtAddition1, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.txtAddition1, "txtAddition1")
        Me.txtAddition1.Name = "txtAddition1"
        '
        'ultraCalcManager1
        '
        Me.ultraCalcManager1.ContainingControl = Me
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.label2)
        Me.Name = "Form1"
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        CType(Me.txtSumFunctionRTTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunctionRT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunctionRT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunctionRT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunctionRT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        CType(Me.txtAdditionRTTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdditionRT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdditionRT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdditionRT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdditionRT1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.txtSumFunctionTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunction4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunction3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunction2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumFunction1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.txtAdditionTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddition4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddition3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddition2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddition1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents txtGrandTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSumFunctionRTTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunctionRT4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunctionRT3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunctionRT2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunctionRT1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdditionRTTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAdditionRT4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAdditionRT3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAdditionRT2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAdditionRT1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSumFunctionTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunction4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunction3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunction2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtSumFunction1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdditionTotal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAddition4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAddition3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAddition2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtAddition1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ultraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
End Class
