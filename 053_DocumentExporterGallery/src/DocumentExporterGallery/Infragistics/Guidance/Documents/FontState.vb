Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
  ''' <summary>
  ''' The font name, size and colour saved by an HTML font tag, restored by its end tag.
  ''' </summary>
  Friend Class FontState
    Public Sub New(ByVal name As String, ByVal size As Single, ByVal color As Global.Infragistics.Documents.Reports.Graphics.Color)
      Me.Name = name
      Me.Size = size
      Me.Color = color
    End Sub

    Public ReadOnly Name As String
    Public ReadOnly Size As Single
    Public ReadOnly Color As Global.Infragistics.Documents.Reports.Graphics.Color
  End Class
End Namespace
