Namespace Gallery
Partial Class TwoDStatisticalGallery
	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(disposing As Boolean)
		If disposing AndAlso If(components IsNot Nothing, True, False) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	#Region "Windows Form Designer generated code"

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(TwoDStatisticalGallery))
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
        Me.ultraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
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
        Me.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.ultraPictureBox1.Tag = "ParetoChart"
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
        Me.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.ultraPictureBox2.Tag = "BoxChart"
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
        Me.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.ultraPictureBox3.Tag = "RadarChart"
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
        Me.ultraPictureBox4.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.ultraPictureBox4.Tag = "ProbabilityChart"
        '
        'label3
        '
        Me.label3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'ultraFlowLayoutManager1
        '
        Me.ultraFlowLayoutManager1.ContainerControl = Me
        Me.ultraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.ultraFlowLayoutManager1.Margins.Bottom = 5
        Me.ultraFlowLayoutManager1.Margins.Left = 5
        Me.ultraFlowLayoutManager1.Margins.Right = 5
        Me.ultraFlowLayoutManager1.Margins.Top = 5
        Me.ultraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'TwoDStatisticalGallery
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Name = "TwoDStatisticalGallery"
        Me.panel1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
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
    Private ultraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
End Class
End Namespace
