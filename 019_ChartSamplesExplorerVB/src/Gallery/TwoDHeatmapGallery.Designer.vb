Namespace Gallery
Partial Class TwoDHeatmapGallery
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (components IsNot Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoDHeatmapGallery))
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.ultraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.panel1.SuspendLayout()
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
        Me.ultraPictureBox1.Tag = "HeatMapChart"
        '
        'label10
        '
        Me.label10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label10, "label10")
        Me.label10.Name = "label10"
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
        'TwoDHeatmapGallery
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panel1)
        Me.Name = "TwoDHeatmapGallery"
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private panel1 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private ultraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
End Class
End Namespace
