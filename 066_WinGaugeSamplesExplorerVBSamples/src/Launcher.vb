''' <summary>
''' The start: the gauge explorer's main form is in no part, so this form opens each of the part's samples (a new window per click).
''' </summary>
Public Class Launcher
    Inherits Form

    Public Sub New()
        Me.Text = "Gauge Samples"
        Me.ClientSize = New Size(260, 300)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        For Each formType As Type In New Type() {GetType(Radial.RadialPresetGallery), GetType(Radial.RadialPrecision), GetType(Radial.RadialResponse), GetType(Radial.RadialDialShape), GetType(Radial.RadialRanges), GetType(Radial.RadialInteraction), GetType(Linear.LinearPresetGallery), GetType(Linear.MultipleScales), GetType(Digital.DigitalPresetGallery)}
            Dim button As New Button With {.Text = formType.Name, .Name = formType.Name, .Width = 240}
            Dim shownType As Type = formType
            AddHandler button.Click, Sub() CType(Activator.CreateInstance(shownType), Form).Show(Me)
            buttons.Controls.Add(button)
        Next
        Me.Controls.Add(buttons)
    End Sub
End Class
