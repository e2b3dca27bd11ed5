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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ultraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents MyFunctionLibrary1 As UserDefinedLibrary.VB.MyFunctionLibrary
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents textBox8 As System.Windows.Forms.TextBox
    Friend WithEvents textBox7 As System.Windows.Forms.TextBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents textBox1 As System.Windows.Forms.TextBox
    Friend WithEvents textBox2 As System.Windows.Forms.TextBox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents textBox3 As System.Windows.Forms.TextBox
    Friend WithEvents textBox4 As System.Windows.Forms.TextBox
    Friend WithEvents textBox5 As System.Windows.Forms.TextBox
    Friend WithEvents textBox6 As System.Windows.Forms.TextBox
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents textBox9 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ultraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.label12 = New System.Windows.Forms.Label()
        Me.textBox8 = New System.Windows.Forms.TextBox()
        Me.textBox7 = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.textBox2 = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.textBox3 = New System.Windows.Forms.TextBox()
        Me.textBox4 = New System.Windows.Forms.TextBox()
        Me.textBox5 = New System.Windows.Forms.TextBox()
        Me.textBox6 = New System.Windows.Forms.TextBox()
        Me.label18 = New System.Windows.Forms.Label()
        Me.textBox9 = New System.Windows.Forms.TextBox()
        Me.MyFunctionLibrary1 = New UserDefinedLibrary.VB.MyFunctionLibrary()
        Me.label13 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.label15 = New System.Windows.Forms.Label()
        Me.label17 = New System.Windows.Forms.Label()
        Me.label16 = New System.Windows.Forms.Label()
        CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraCalcManager1
        '
        Me.ultraCalcManager1.ContainingControl = Me
        Me.ultraCalcManager1.SetCalcSettings(Me.label12, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "combin( [//textBox7] , [//textBox8] )", "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.label12, "label12")
        Me.label12.Name = "label12"
        '
        'textBox8
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox8, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox8, "textBox8")
        Me.textBox8.Name = "textBox8"
        '
        'textBox7
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox7, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox7, "textBox7")
        Me.textBox7.Name = "textBox7"
        '
        'label1
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.label1, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "factorial( [//textBox1] )", "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.BottomLeft, Nothing))
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'textBox1
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox1, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox1, "textBox1")
        Me.textBox1.Name = "textBox1"
        '
        'textBox2
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox2, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox2, "textBox2")
        Me.textBox2.Name = "textBox2"
        '
        'label6
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.label6, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "median( [//textBox2] , [//textBox3] , [//textBox4] , [//textBox5] , [//textBox6]" & _
                        " )", "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.BottomLeft, Nothing))
        resources.ApplyResources(Me.label6, "label6")
        Me.label6.Name = "label6"
        '
        'textBox3
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox3, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox3, "textBox3")
        Me.textBox3.Name = "textBox3"
        '
        'textBox4
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox4, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox4, "textBox4")
        Me.textBox4.Name = "textBox4"
        '
        'textBox5
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox5, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox5, "textBox5")
        Me.textBox5.Name = "textBox5"
        '
        'textBox6
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox6, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox6, "textBox6")
        Me.textBox6.Name = "textBox6"
        '
        'label18
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.label18, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, "degrees( [//textBox9] )", "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.label18, "label18")
        Me.label18.Name = "label18"
        '
        'textBox9
        '
        Me.ultraCalcManager1.SetCalcSettings(Me.textBox9, New Infragistics.Win.UltraWinCalcManager.CalcSettings(Nothing, Nothing, Nothing, "Text", Infragistics.Win.UltraWinCalcManager.CalcErrorIconAlignment.TopLeft, Nothing))
        resources.ApplyResources(Me.textBox9, "textBox9")
        Me.textBox9.Name = "textBox9"
        '
        'MyFunctionLibrary1
        '
        Me.MyFunctionLibrary1.CalcManager = Me.ultraCalcManager1
        '
        'label13
        '
        resources.ApplyResources(Me.label13, "label13")
        Me.label13.Name = "label13"
        '
        'label11
        '
        resources.ApplyResources(Me.label11, "label11")
        Me.label11.Name = "label11"
        '
        'label10
        '
        resources.ApplyResources(Me.label10, "label10")
        Me.label10.Name = "label10"
        '
        'label4
        '
        resources.ApplyResources(Me.label4, "label4")
        Me.label4.Name = "label4"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'label5
        '
        resources.ApplyResources(Me.label5, "label5")
        Me.label5.Name = "label5"
        '
        'label7
        '
        resources.ApplyResources(Me.label7, "label7")
        Me.label7.Name = "label7"
        '
        'label8
        '
        resources.ApplyResources(Me.label8, "label8")
        Me.label8.Name = "label8"
        '
        'label9
        '
        resources.ApplyResources(Me.label9, "label9")
        Me.label9.Name = "label9"
        '
        'label14
        '
        resources.ApplyResources(Me.label14, "label14")
        Me.label14.Name = "label14"
        '
        'label15
        '
        resources.ApplyResources(Me.label15, "label15")
        Me.label15.Name = "label15"
        '
        'label17
        '
        resources.ApplyResources(Me.label17, "label17")
        Me.label17.Name = "label17"
        '
        'label16
        '
        resources.ApplyResources(Me.label16, "label16")
        Me.label16.Name = "label16"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.label18)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.label16)
        Me.Controls.Add(Me.textBox9)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.textBox8)
        Me.Controls.Add(Me.textBox7)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.textBox2)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.textBox3)
        Me.Controls.Add(Me.textBox4)
        Me.Controls.Add(Me.textBox5)
        Me.Controls.Add(Me.textBox6)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.label15)
        Me.Name = "Form1"
        CType(Me.ultraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
