' Reads the stream one line at a time and adds each line to the container as its own text block.
' Every block uses black Arial with a margin of 5. An empty line still produces a block, and the
' reader is closed after the last line.
Imports System.IO

Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
  ''' <summary>
  ''' Loads a text file into the IContainer.
  ''' </summary>
  Public Class TXTExample

#Region " Methods "

    ''' <summary>
    ''' Loads the text file.
    ''' </summary>
    Public Sub Load(ByVal container As IContainer, ByVal stream As FileStream)
      Dim reader As StreamReader = New StreamReader(stream)
      Dim pattern As TextPattern = New TextPattern()
      pattern.Style = New Style(Global.Infragistics.Documents.Reports.Graphics.Fonts.Arial, Global.Infragistics.Documents.Reports.Graphics.Brushes.Black)
      pattern.Margins.All = 5
      Dim line As String = reader.ReadLine()
      While Not line Is Nothing

        Dim text As IText = container.AddText()
        pattern.Apply(text)

        text.AddContent(line)

        line = reader.ReadLine()
      End While

      reader.Close()
    End Sub

#End Region ' Methods

  End Class

End Namespace
