Namespace Gallery
Partial Class TreeMapGallery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents label2 As System.Windows.Forms.Label


    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(TreeMapGallery))
        Me.ultraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.panel3 = New System.Windows.Forms.Panel
        Me.ultraPictureBox3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.label2 = New System.Windows.Forms.Label
        Me.panel4 = New System.Windows.Forms.Panel
        Me.ultraPictureBox4 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.label3 = New System.Windows.Forms.Label
        Me.panel5 = New System.Windows.Forms.Panel
        Me.ultraPictureBox5 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.label4 = New System.Windows.Forms.Label
        CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.panel5.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ultraPictureBox3.Tag = "TreeMapDrillDown"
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
        Me.ultraPictureBox4.Tag = "TreeMapStyles"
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
        Me.ultraPictureBox5.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.ultraPictureBox5.Tag = "TreeMapChart"
        '
        'label4
        '
        Me.label4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label4, "label4")
        Me.label4.Name = "label4"
        '
        'TreeMapGallery
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panel5)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.panel3)
        Me.Name = "TreeMapGallery"
        CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
        Me.panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private ultraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Private panel3 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private panel4 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox4 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private panel5 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox5 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label4 As System.Windows.Forms.Label
End Class
End Namespace
