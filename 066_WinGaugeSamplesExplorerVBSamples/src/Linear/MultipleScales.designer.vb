Namespace Linear
Partial Public Class MultipleScales

    Private ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge

    Public Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MultipleScales))
        Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.SuspendLayout()
        ' 
        ' ultraGauge1
        ' 
        resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
        Me.ultraGauge1.Name = "ultraGauge1"
        ' 
        ' MultipleScales
        ' 
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGauge1)
        Me.Name = "MultipleScales"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
