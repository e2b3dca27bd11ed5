Imports Infragistics.Documents.Reports.Report.Callback
Imports Infragistics.Documents.Reports.Report.Text

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
  ''' <summary>
  ''' Told about each text the report file adds: numbers the texts and writes them in one style.
  ''' </summary>
  Public Class CallbackExample
    Implements ICallback

    Private _count As Integer

    Public ReadOnly Property Count As Integer
      Get
        Return _count
      End Get
    End Property

    Public Sub OnStart() Implements ICallback.OnStart
      _count = 0
    End Sub

    Public Sub OnText(ByVal text As IText) Implements ICallback.OnText
      _count += 1
      text.Style = New Style(New Global.Infragistics.Documents.Reports.Graphics.Font("Arial", 12), Global.Infragistics.Documents.Reports.Graphics.Brushes.DarkBlue)
      text.AddContent(" (" & _count.ToString() & ")")
    End Sub

    Public Sub OnEnd() Implements ICallback.OnEnd
    End Sub
  End Class
End Namespace
