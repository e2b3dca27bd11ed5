<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.btnDiffEditAndRender = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnSameEditAndRender = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnUltraTree = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnOnlyRenderingControl = New Infragistics.Win.Misc.UltraButton()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnEditingControl = New Infragistics.Win.Misc.UltraButton()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox4.SuspendLayout()
        CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox5.SuspendLayout()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox3.SuspendLayout()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDiffEditAndRender
        '
        resources.ApplyResources(Me.btnDiffEditAndRender, "btnDiffEditAndRender")
        Me.btnDiffEditAndRender.Name = "btnDiffEditAndRender"
        '
        'ultraGroupBox4
        '
        Me.ultraGroupBox4.ContentPadding.Bottom = 5
        Me.ultraGroupBox4.ContentPadding.Left = 5
        Me.ultraGroupBox4.ContentPadding.Right = 5
        Me.ultraGroupBox4.ContentPadding.Top = 5
        Me.ultraGroupBox4.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBox4.Controls.Add(Me.btnSameEditAndRender)
        resources.ApplyResources(Me.ultraGroupBox4, "ultraGroupBox4")
        Me.ultraGroupBox4.Name = "ultraGroupBox4"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'btnSameEditAndRender
        '
        resources.ApplyResources(Me.btnSameEditAndRender, "btnSameEditAndRender")
        Me.btnSameEditAndRender.Name = "btnSameEditAndRender"
        '
        'ultraGroupBox5
        '
        Me.ultraGroupBox5.ContentPadding.Bottom = 5
        Me.ultraGroupBox5.ContentPadding.Left = 5
        Me.ultraGroupBox5.ContentPadding.Right = 5
        Me.ultraGroupBox5.ContentPadding.Top = 5
        Me.ultraGroupBox5.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBox5.Controls.Add(Me.btnUltraTree)
        resources.ApplyResources(Me.ultraGroupBox5, "ultraGroupBox5")
        Me.ultraGroupBox5.Name = "ultraGroupBox5"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'btnUltraTree
        '
        resources.ApplyResources(Me.btnUltraTree, "btnUltraTree")
        Me.btnUltraTree.Name = "btnUltraTree"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'btnOnlyRenderingControl
        '
        resources.ApplyResources(Me.btnOnlyRenderingControl, "btnOnlyRenderingControl")
        Me.btnOnlyRenderingControl.Name = "btnOnlyRenderingControl"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraGroupBox3
        '
        Me.ultraGroupBox3.ContentPadding.Bottom = 5
        Me.ultraGroupBox3.ContentPadding.Left = 5
        Me.ultraGroupBox3.ContentPadding.Right = 5
        Me.ultraGroupBox3.ContentPadding.Top = 5
        Me.ultraGroupBox3.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBox3.Controls.Add(Me.btnEditingControl)
        resources.ApplyResources(Me.ultraGroupBox3, "ultraGroupBox3")
        Me.ultraGroupBox3.Name = "ultraGroupBox3"
        '
        'btnEditingControl
        '
        resources.ApplyResources(Me.btnEditingControl, "btnEditingControl")
        Me.btnEditingControl.Name = "btnEditingControl"
        '
        'ultraGroupBox2
        '
        Me.ultraGroupBox2.ContentPadding.Bottom = 5
        Me.ultraGroupBox2.ContentPadding.Left = 5
        Me.ultraGroupBox2.ContentPadding.Right = 5
        Me.ultraGroupBox2.ContentPadding.Top = 5
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBox2.Controls.Add(Me.btnOnlyRenderingControl)
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.ContentPadding.Bottom = 5
        Me.ultraGroupBox1.ContentPadding.Left = 5
        Me.ultraGroupBox1.ContentPadding.Right = 5
        Me.ultraGroupBox1.ContentPadding.Top = 5
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBox1.Controls.Add(Me.btnDiffEditAndRender)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'MainForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraGroupBox4)
        Me.Controls.Add(Me.ultraGroupBox5)
        Me.Controls.Add(Me.ultraGroupBox3)
        Me.Controls.Add(Me.ultraGroupBox2)
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox4.ResumeLayout(False)
        CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox5.ResumeLayout(False)
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox3.ResumeLayout(False)
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents btnDiffEditAndRender As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnSameEditAndRender As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnUltraTree As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnOnlyRenderingControl As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents btnEditingControl As Infragistics.Win.Misc.UltraButton
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
End Class
