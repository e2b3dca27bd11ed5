Namespace Gallery
	Partial Class TwoDChartGallery

#Region "Windows Form Designer generated code"

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
			MyBase.Dispose(disposing)
		End Sub

		''' <summary>
		''' Required method for Designer support - do not modify
		''' the contents of this method with the code editor.
		''' </summary>
		Private Sub InitializeComponent()
			Me.components = New System.ComponentModel.Container()
			Dim appearance1 As New Infragistics.Win.Appearance()
			Dim appearance2 As New Infragistics.Win.Appearance()
			Dim appearance3 As New Infragistics.Win.Appearance()
			Dim appearance4 As New Infragistics.Win.Appearance()
			Dim appearance5 As New Infragistics.Win.Appearance()
			Dim appearance6 As New Infragistics.Win.Appearance()
			Dim appearance7 As New Infragistics.Win.Appearance()
			Dim appearance8 As New Infragistics.Win.Appearance()
			Dim appearance9 As New Infragistics.Win.Appearance()
			Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoDChartGallery))
			Me.ultraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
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
			Me.panel7 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox7 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label6 = New System.Windows.Forms.Label()
			Me.panel8 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox8 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label7 = New System.Windows.Forms.Label()
			Me.panel9 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox9 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label8 = New System.Windows.Forms.Label()
			Me.panel10 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox10 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label9 = New System.Windows.Forms.Label()
			Me.panel11 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox11 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label11 = New System.Windows.Forms.Label()
			Me.panel1 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label10 = New System.Windows.Forms.Label()
			Me.panel2 = New System.Windows.Forms.Panel()
			Me.ultraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
			Me.label1 = New System.Windows.Forms.Label()
			CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.panel3.SuspendLayout()
			Me.panel4.SuspendLayout()
			Me.panel5.SuspendLayout()
			Me.panel6.SuspendLayout()
			Me.panel7.SuspendLayout()
			Me.panel8.SuspendLayout()
			Me.panel9.SuspendLayout()
			Me.panel10.SuspendLayout()
			Me.panel11.SuspendLayout()
			Me.panel1.SuspendLayout()
			Me.panel2.SuspendLayout()
			Me.SuspendLayout()
			' 
			' ultraFlowLayoutManager1
			' 
			Me.ultraFlowLayoutManager1.ContainerControl = Me
			Me.ultraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
			Me.ultraFlowLayoutManager1.Margins.Bottom = 5
			Me.ultraFlowLayoutManager1.Margins.Left = 5
			Me.ultraFlowLayoutManager1.Margins.Right = 5
			Me.ultraFlowLayoutManager1.Margins.Top = 5
			Me.ultraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
			' 
			' panel3
			' 
			Me.panel3.BackColor = System.Drawing.Color.White
			Me.panel3.Controls.Add(Me.ultraPictureBox3)
			Me.panel3.Controls.Add(Me.label2)
			resources.ApplyResources(Me.panel3, "panel3")
			Me.panel3.Name = "panel3"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel3, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox3
			' 
			appearance1.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox3.Appearance = appearance1
			Me.ultraPictureBox3.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox3.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox3, "ultraPictureBox3")
			Me.ultraPictureBox3.Name = "ultraPictureBox3"
			Me.ultraPictureBox3.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox3.Tag = "2DPieDoughnutGallery"
			' 
			' label2
			' 
			Me.label2.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label2, "label2")
			Me.label2.Name = "label2"
			' 
			' panel4
			' 
			Me.panel4.BackColor = System.Drawing.Color.White
			Me.panel4.Controls.Add(Me.ultraPictureBox4)
			Me.panel4.Controls.Add(Me.label3)
			resources.ApplyResources(Me.panel4, "panel4")
			Me.panel4.Name = "panel4"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel4, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox4
			' 
			appearance2.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox4.Appearance = appearance2
			Me.ultraPictureBox4.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox4.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox4, "ultraPictureBox4")
			Me.ultraPictureBox4.Name = "ultraPictureBox4"
			Me.ultraPictureBox4.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox4.Tag = "2DHeatmapGallery"
			' 
			' label3
			' 
			Me.label3.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label3, "label3")
			Me.label3.Name = "label3"
			' 
			' panel5
			' 
			Me.panel5.BackColor = System.Drawing.Color.White
			Me.panel5.Controls.Add(Me.ultraPictureBox5)
			Me.panel5.Controls.Add(Me.label4)
			resources.ApplyResources(Me.panel5, "panel5")
			Me.panel5.Name = "panel5"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel5, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox5
			' 
			appearance3.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox5.Appearance = appearance3
			Me.ultraPictureBox5.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox5.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox5, "ultraPictureBox5")
			Me.ultraPictureBox5.Name = "ultraPictureBox5"
			Me.ultraPictureBox5.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox5.Tag = "2DGanttGallery"
			' 
			' label4
			' 
			Me.label4.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label4, "label4")
			Me.label4.Name = "label4"
			' 
			' panel6
			' 
			Me.panel6.BackColor = System.Drawing.Color.White
			Me.panel6.Controls.Add(Me.ultraPictureBox6)
			Me.panel6.Controls.Add(Me.label5)
			resources.ApplyResources(Me.panel6, "panel6")
			Me.panel6.Name = "panel6"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel6, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox6
			' 
			appearance4.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox6.Appearance = appearance4
			Me.ultraPictureBox6.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox6.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox6, "ultraPictureBox6")
			Me.ultraPictureBox6.Name = "ultraPictureBox6"
			Me.ultraPictureBox6.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox6.Tag = "2DScientificGallery"
			' 
			' label5
			' 
			Me.label5.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label5, "label5")
			Me.label5.Name = "label5"
			' 
			' panel7
			' 
			Me.panel7.BackColor = System.Drawing.Color.White
			Me.panel7.Controls.Add(Me.ultraPictureBox7)
			Me.panel7.Controls.Add(Me.label6)
			resources.ApplyResources(Me.panel7, "panel7")
			Me.panel7.Name = "panel7"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel7, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox7
			' 
			appearance5.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox7.Appearance = appearance5
			Me.ultraPictureBox7.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox7.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox7, "ultraPictureBox7")
			Me.ultraPictureBox7.Name = "ultraPictureBox7"
			Me.ultraPictureBox7.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox7.Tag = "2DStatisticalGallery"
			' 
			' label6
			' 
			Me.label6.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label6, "label6")
			Me.label6.Name = "label6"
			' 
			' panel8
			' 
			Me.panel8.BackColor = System.Drawing.Color.White
			Me.panel8.Controls.Add(Me.ultraPictureBox8)
			Me.panel8.Controls.Add(Me.label7)
			resources.ApplyResources(Me.panel8, "panel8")
			Me.panel8.Name = "panel8"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel8, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox8
			' 
			appearance6.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox8.Appearance = appearance6
			Me.ultraPictureBox8.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox8.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox8, "ultraPictureBox8")
			Me.ultraPictureBox8.Name = "ultraPictureBox8"
			Me.ultraPictureBox8.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox8.Tag = "2DFinancialGallery"
			' 
			' label7
			' 
			Me.label7.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label7, "label7")
			Me.label7.Name = "label7"
			' 
			' panel9
			' 
			Me.panel9.BackColor = System.Drawing.Color.White
			Me.panel9.Controls.Add(Me.ultraPictureBox9)
			Me.panel9.Controls.Add(Me.label8)
			resources.ApplyResources(Me.panel9, "panel9")
			Me.panel9.Name = "panel9"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel9, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox9
			' 
			appearance7.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox9.Appearance = appearance7
			Me.ultraPictureBox9.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox9.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox9.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox9, "ultraPictureBox9")
			Me.ultraPictureBox9.Name = "ultraPictureBox9"
			Me.ultraPictureBox9.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox9.Tag = "2DLineSplineGallery"
			' 
			' label8
			' 
			Me.label8.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label8, "label8")
			Me.label8.Name = "label8"
			' 
			' panel10
			' 
			Me.panel10.BackColor = System.Drawing.Color.White
			Me.panel10.Controls.Add(Me.ultraPictureBox10)
			Me.panel10.Controls.Add(Me.label9)
			resources.ApplyResources(Me.panel10, "panel10")
			Me.panel10.Name = "panel10"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel10, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox10
			' 
			appearance8.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox10.Appearance = appearance8
			Me.ultraPictureBox10.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox10.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox10.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox10, "ultraPictureBox10")
			Me.ultraPictureBox10.Name = "ultraPictureBox10"
			Me.ultraPictureBox10.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox10.Tag = "2DScatterBubbleGallery"
			' 
			' label9
			' 
			Me.label9.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label9, "label9")
			Me.label9.Name = "label9"
			' 
			' panel11
			' 
			Me.panel11.BackColor = System.Drawing.Color.White
			Me.panel11.Controls.Add(Me.ultraPictureBox11)
			Me.panel11.Controls.Add(Me.label11)
			resources.ApplyResources(Me.panel11, "panel11")
			Me.panel11.Name = "panel11"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel11, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox11
			' 
			resources.ApplyResources(Me.ultraPictureBox11, "ultraPictureBox11")
			Me.ultraPictureBox11.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox11.BorderShadowColor = System.Drawing.Color.Empty
			Me.ultraPictureBox11.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			Me.ultraPictureBox11.Name = "ultraPictureBox11"
			Me.ultraPictureBox11.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox11.Tag = "2DAreaGallery"
			' 
			' label11
			' 
			Me.label11.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label11, "label11")
			Me.label11.Name = "label11"
			' 
			' panel1
			' 
			Me.panel1.BackColor = System.Drawing.Color.White
			Me.panel1.Controls.Add(Me.ultraPictureBox1)
			Me.panel1.Controls.Add(Me.label10)
			resources.ApplyResources(Me.panel1, "panel1")
			Me.panel1.Name = "panel1"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel1, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox1
			' 
			resources.ApplyResources(Me.ultraPictureBox1, "ultraPictureBox1")
			Me.ultraPictureBox1.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
			Me.ultraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			Me.ultraPictureBox1.Name = "ultraPictureBox1"
			Me.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox1.Tag = "2DBarColumnGallery"
			' 
			' label10
			' 
			Me.label10.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label10, "label10")
			Me.label10.Name = "label10"
			' 
			' panel2
			' 
			Me.panel2.BackColor = System.Drawing.Color.White
			Me.panel2.Controls.Add(Me.ultraPictureBox2)
			Me.panel2.Controls.Add(Me.label1)
			resources.ApplyResources(Me.panel2, "panel2")
			Me.panel2.Name = "panel2"
			Me.ultraFlowLayoutManager1.SetPreferredSize(Me.panel2, New System.Drawing.Size(200, 230))
			' 
			' ultraPictureBox2
			' 
			appearance9.ForeColor = System.Drawing.Color.Black
			Me.ultraPictureBox2.Appearance = appearance9
			Me.ultraPictureBox2.BackColor = System.Drawing.Color.White
			Me.ultraPictureBox2.BorderShadowColor = System.Drawing.Color.Blue
			Me.ultraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			resources.ApplyResources(Me.ultraPictureBox2, "ultraPictureBox2")
			Me.ultraPictureBox2.Name = "ultraPictureBox2"
			Me.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Never
			Me.ultraPictureBox2.Tag = "2DFunnelConePyramidCharts"
			' 
			' label1
			' 
			Me.label1.BackColor = System.Drawing.Color.White
			resources.ApplyResources(Me.label1, "label1")
			Me.label1.Name = "label1"
			' 
			' TwoDChartGallery
			' 
			resources.ApplyResources(Me, "$this")
			Me.BackColor = System.Drawing.Color.White
			Me.Controls.Add(Me.panel2)
			Me.Controls.Add(Me.panel1)
			Me.Controls.Add(Me.panel3)
			Me.Controls.Add(Me.panel4)
			Me.Controls.Add(Me.panel5)
			Me.Controls.Add(Me.panel6)
			Me.Controls.Add(Me.panel7)
			Me.Controls.Add(Me.panel8)
			Me.Controls.Add(Me.panel9)
			Me.Controls.Add(Me.panel10)
			Me.Controls.Add(Me.panel11)
			Me.Name = "TwoDChartGallery"
			CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.panel3.ResumeLayout(False)
			Me.panel4.ResumeLayout(False)
			Me.panel5.ResumeLayout(False)
			Me.panel6.ResumeLayout(False)
			Me.panel7.ResumeLayout(False)
			Me.panel8.ResumeLayout(False)
			Me.panel9.ResumeLayout(False)
			Me.panel10.ResumeLayout(False)
			Me.panel11.ResumeLayout(False)
			Me.panel1.ResumeLayout(False)
			Me.panel2.ResumeLayout(False)
			Me.ResumeLayout(False)

		End Sub

#End Region

		Private ultraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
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
		Private panel7 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox7 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label6 As System.Windows.Forms.Label
		Private panel8 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox8 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label7 As System.Windows.Forms.Label
		Private panel9 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox9 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label8 As System.Windows.Forms.Label
		Private panel10 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox10 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label9 As System.Windows.Forms.Label
		Private panel11 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox11 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label11 As System.Windows.Forms.Label
		Private panel1 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label10 As System.Windows.Forms.Label
		Private panel2 As System.Windows.Forms.Panel
		Private WithEvents ultraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
		Private WithEvents label1 As System.Windows.Forms.Label
		Private components As System.ComponentModel.IContainer
	End Class
End Namespace
