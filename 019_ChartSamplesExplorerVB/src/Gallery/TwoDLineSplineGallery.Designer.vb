Namespace Gallery
Partial Class TwoDLineSplineGallery
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Initializes a the component.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoDLineSplineGallery))
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox4 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.panel5 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox5 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.panel6 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox6 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.ultraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.panel5.SuspendLayout()
        Me.panel6.SuspendLayout()
        CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.White
        Me.panel1.Controls.Add(Me.ultraPictureBox1)
        Me.panel1.Controls.Add(Me.label10)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'ultraPictureBox1
        '
        resources.ApplyResources(Me.ultraPictureBox1, "ultraPictureBox1")
        Me.ultraPictureBox1.BackColor = System.Drawing.Color.White
        Me.ultraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraPictureBox1.Name = "ultraPictureBox1"
        Me.ultraPictureBox1.Tag = "LineChart"
        '
        'label10
        '
        Me.label10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label10, "label10")
        Me.label10.Name = "label10"
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.White
        Me.panel2.Controls.Add(Me.ultraPictureBox2)
        Me.panel2.Controls.Add(Me.label1)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'ultraPictureBox2
        '
        resources.ApplyResources(Me.ultraPictureBox2, "ultraPictureBox2")
        Me.ultraPictureBox2.BackColor = System.Drawing.Color.White
        Me.ultraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraPictureBox2.Name = "ultraPictureBox2"
        Me.ultraPictureBox2.Tag = "SplineChart"
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.Color.White
        Me.panel3.Controls.Add(Me.ultraPictureBox3)
        Me.panel3.Controls.Add(Me.label2)
        resources.ApplyResources(Me.panel3, "panel3")
        Me.panel3.Name = "panel3"
        '
        'ultraPictureBox3
        '
        resources.ApplyResources(Me.ultraPictureBox3, "ultraPictureBox3")
        Me.ultraPictureBox3.BackColor = System.Drawing.Color.White
        Me.ultraPictureBox3.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraPictureBox3.Name = "ultraPictureBox3"
        Me.ultraPictureBox3.Tag = "StackedLineChart"
        '
        'label2
        '
        Me.label2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'panel4
        '
        Me.panel4.BackColor = System.Drawing.Color.White
        Me.panel4.Controls.Add(Me.ultraPictureBox4)
        Me.panel4.Controls.Add(Me.label3)
        resources.ApplyResources(Me.panel4, "panel4")
        Me.panel4.Name = "panel4"
        '
        'ultraPictureBox4
        '
        resources.ApplyResources(Me.ultraPictureBox4, "ultraPictureBox4")
        Me.ultraPictureBox4.BackColor = System.Drawing.Color.White
        Me.ultraPictureBox4.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraPictureBox4.Name = "ultraPictureBox4"
        Me.ultraPictureBox4.Tag = "StackedSplineChart"
        '
        'label3
        '
        Me.label3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'panel5
        '
        Me.panel5.BackColor = System.Drawing.Color.White
        Me.panel5.Controls.Add(Me.ultraPictureBox5)
        Me.panel5.Controls.Add(Me.label4)
        resources.ApplyResources(Me.panel5, "panel5")
        Me.panel5.Name = "panel5"
        '
        'ultraPictureBox5
        '
        resources.ApplyResources(Me.ultraPictureBox5, "ultraPictureBox5")
        Me.ultraPictureBox5.BackColor = System.Drawing.Color.White
        Me.ultraPictureBox5.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraPictureBox5.Name = "ultraPictureBox5"
        Me.ultraPictureBox5.Tag = "LineScatterChart"
        '
        'label4
        '
        Me.label4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label4, "label4")
        Me.label4.Name = "label4"
        '
        'panel6
        '
        Me.panel6.BackColor = System.Drawing.Color.White
        Me.panel6.Controls.Add(Me.ultraPictureBox6)
        Me.panel6.Controls.Add(Me.label5)
        resources.ApplyResources(Me.panel6, "panel6")
        Me.panel6.Name = "panel6"
        '
        'ultraPictureBox6
        '
        resources.ApplyResources(Me.ultraPictureBox6, "ultraPictureBox6")
        Me.ultraPictureBox6.BackColor = System.Drawing.Color.White
        Me.ultraPictureBox6.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraPictureBox6.Name = "ultraPictureBox6"
        Me.ultraPictureBox6.Tag = "StepLineChart"
        '
        'label5
        '
        Me.label5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label5, "label5")
        Me.label5.Name = "label5"
        '
        'ultraFlowLayoutManager1
        '
        Me.ultraFlowLayoutManager1.ContainerControl = Me
        Me.ultraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center
        Me.ultraFlowLayoutManager1.Margins.Bottom = 5
        Me.ultraFlowLayoutManager1.Margins.Left = 5
        Me.ultraFlowLayoutManager1.Margins.Right = 5
        Me.ultraFlowLayoutManager1.Margins.Top = 5
        Me.ultraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center
        '
        'TwoDLineSplineGallery
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panel6)
        Me.Controls.Add(Me.panel5)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Name = "TwoDLineSplineGallery"
        Me.panel1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
        Me.panel5.ResumeLayout(False)
        Me.panel6.ResumeLayout(False)
        CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private panel1 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private panel2 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private panel3 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private panel4 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox4 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private panel5 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox5 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private panel6 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox6 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private ultraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
End Class
End Namespace
