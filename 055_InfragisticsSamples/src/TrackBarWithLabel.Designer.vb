Partial Class TrackBarWithLabel
    ''' <summary> 
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary> 
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Component Designer generated code"

    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(TrackBarWithLabel))
        Me.lblText = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.ultraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        CType(Me.ultraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' lblText
        ' 
        resources.ApplyResources(Me.lblText, "lblText")
        Me.lblText.Name = "lblText"
        ' 
        ' lblValue
        ' 
        resources.ApplyResources(Me.lblValue, "lblValue")
        Me.lblValue.Name = "lblValue"
        ' 
        ' ultraTrackBar1
        ' 
        resources.ApplyResources(Me.ultraTrackBar1, "ultraTrackBar1")
        Me.ultraTrackBar1.MaxValue = 50
        Me.ultraTrackBar1.MinValue = -1
        Me.ultraTrackBar1.Name = "ultraTrackBar1"
        Me.ultraTrackBar1.Value = -1
        Me.ultraTrackBar1.ValueObject = -1
        AddHandler Me.ultraTrackBar1.ValueChanged, New System.EventHandler(AddressOf Me.UltraTrackBar1ValueChanged)
        ' 
        ' TrackBarWithLabel
        ' 
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.ultraTrackBar1)
        Me.Name = "TrackBarWithLabel"
        resources.ApplyResources(Me, "$this")
        CType(Me.ultraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#End Region

    Private lblText As System.Windows.Forms.Label
    Private lblValue As System.Windows.Forms.Label
    Private ultraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
End Class
