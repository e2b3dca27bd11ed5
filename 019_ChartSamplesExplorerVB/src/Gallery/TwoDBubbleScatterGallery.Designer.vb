Namespace Gallery
Partial Class TwoDBubbleScatterGallery
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.Container = Nothing

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoDBubbleScatterGallery))
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.ultraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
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
        Me.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.ultraPictureBox1.Tag = "ScatterChart"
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
        Me.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.ultraPictureBox2.Tag = "BubbleChart"
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'TwoDBubbleScatterGallery
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Name = "TwoDBubbleScatterGallery"
        Me.panel1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private panel1 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private panel2 As System.Windows.Forms.Panel
    Private WithEvents ultraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents label1 As System.Windows.Forms.Label
End Class
End Namespace
