Imports Infragistics.Win.UltraWinSchedule

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoctorPanel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoctorPanel))
		Me.dvSchedule = New Infragistics.Win.UltraWinSchedule.UltraDayView()
		Me.lblName = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
		Me.picPhoto = New System.Windows.Forms.PictureBox()
		CType(Me.dvSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' 
		' dvSchedule
		' 
		Me.dvSchedule.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dvSchedule.Location = New System.Drawing.Point(12, 86)
		Me.dvSchedule.Name = "dvSchedule"
		Me.dvSchedule.Size = New System.Drawing.Size(276, 302)
		Me.dvSchedule.TabIndex = 5
		' 
		' lblName
		' 
		Me.lblName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		appearance1.FontData.BoldAsString = "False"
		appearance1.FontData.ItalicAsString = "False"
		appearance1.FontData.Name = "Microsoft Sans Serif"
		appearance1.FontData.SizeInPoints = 8.25F
		appearance1.FontData.StrikeoutAsString = "False"
		appearance1.FontData.UnderlineAsString = "False"
		Me.lblName.Appearance = appearance1
		Me.lblName.Location = New System.Drawing.Point(78, 12)
		Me.lblName.Name = "lblName"
		Me.lblName.Size = New System.Drawing.Size(210, 68)
		Me.lblName.TabIndex = 4
		Me.lblName.TabStop = True
		Me.lblName.Value = resources.GetString("lblName.Value")
		' 
		' picPhoto
		' 
		Me.picPhoto.BackColor = System.Drawing.SystemColors.ControlDark
		Me.picPhoto.Location = New System.Drawing.Point(12, 12)
		Me.picPhoto.Name = "picPhoto"
		Me.picPhoto.Size = New System.Drawing.Size(60, 68)
		Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.picPhoto.TabIndex = 3
		Me.picPhoto.TabStop = False
		' 
		' DoctorPanel
		' 
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.dvSchedule)
		Me.Controls.Add(Me.lblName)
		Me.Controls.Add(Me.picPhoto)
		Me.Name = "DoctorPanel"
		Me.Size = New System.Drawing.Size(300, 400)
		CType(Me.dvSchedule, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

	Private WithEvents dvSchedule As UltraDayView
	Private WithEvents lblName As FormattedLinkLabel.UltraFormattedLinkLabel
	Private WithEvents picPhoto As PictureBox

End Class
