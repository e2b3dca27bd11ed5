' Checks three rules of the document exporter gallery through reflection. The report file name
' takes the extension of the static export format field. The HTML example clamps font sizes. The
' RTF example falls back to Arial at 12 points for a Symbol font with no size. FileNameFor swaps
' the shared format field for a single read and then restores it. HtmlFont and the RTF test call
' the private GetFont methods directly.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports DocumentExporterGallery.Infragistics.Guidance.Documents
Imports Infragistics.Documents.Reports.Report
Imports Xunit
Imports ReportFont = Infragistics.Documents.Reports.Graphics.Font
Imports ReportFontStyle = Infragistics.Documents.Reports.Graphics.FontStyle

Public Class RulesTests
    ''' <summary>
    ''' The field is static, so its value is shared by every Main instance, which is why FileNameFor
    ''' puts the old value back.
    ''' </summary>
    Private Shared ReadOnly FormatField As FieldInfo = GetType(Main).GetField("exportFileFormat", BindingFlags.NonPublic Or BindingFlags.Static)

    ''' <summary>
    ''' Finally restores the format and disposes the form even when ReportFileName throws, as it
    ''' must for an unknown format.
    ''' </summary>
    Private Shared Function FileNameFor(ByVal format As FileFormat) As String
        Dim form As New Main()
        Dim old As Object = FormatField.GetValue(Nothing)
        Try
            FormatField.SetValue(Nothing, format)
            Return form.ReportFileName
        Finally
            FormatField.SetValue(Nothing, old)
            form.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub ReportFileNameTakesTheFormatsExtension()
        Assert.Equal("Document.pdf", FileNameFor(FileFormat.PDF))
        Assert.Equal("Document.txt", FileNameFor(FileFormat.TXT))
        Assert.Equal("Document.xps", FileNameFor(FileFormat.XPS))
    End Sub

    <Fact>
    Public Sub ReportFileNameRefusesAnUnknownFormat()
        ' An enum cast accepts any value of its underlying type, so 99 gives a FileFormat outside
        ' the three named ones tested above.
        Assert.Throws(Of NotImplementedException)(Function() FileNameFor(CType(99, FileFormat)))
    End Sub

    Private Shared Function HtmlFont(ByVal size As Single) As ReportFont
        ' GetFont takes a font name, a size and a style; being invoked through reflection, any
        ' exception it throws arrives wrapped in TargetInvocationException.
        Return DirectCast(GetType(HTMLExample).GetMethod("GetFont", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(New HTMLExample(), New Object() {"Arial", size, ReportFontStyle.Regular}), ReportFont)
    End Function

    <Fact>
    Public Sub HtmlFontSizesAreClampedToTheSevenSizes()
        ' The third argument is the precision, so sizes are compared to one decimal. Size 3 gives
        ' 12 points, while 9 and -2 lie outside the seven sizes and come back as 36 and 6.
        Assert.Equal(12, HtmlFont(3).Size, 1)
        Assert.Equal(36, HtmlFont(9).Size, 1)
        Assert.Equal(6, HtmlFont(-2).Size, 1)
    End Sub

    <Fact>
    Public Sub RtfSymbolFontsAndMissingSizesFallBack()
        Dim section = New Report().AddSection()
        Dim example As New RTFExample()
        ' The only font table entry, f0, is Symbol, and the text has no size control, so GetFont
        ' must fall back on both the name and the size.
        Dim rtf As String = "{\rtf1{\fonttbl{\f0 Symbol;}}\f0 x\par}"
        ' Load reads from a stream, so the RTF goes through a temporary file that is deleted even
        ' if Load throws.
        Dim file As String = Path.GetTempFileName()
        Try
            System.IO.File.WriteAllText(file, rtf)
            Using stream As New FileStream(file, FileMode.Open, FileAccess.Read)
                example.Load(section.AddContainer("c"), stream)
            End Using
        Finally
            System.IO.File.Delete(file)
        End Try
        ' Font index 0 and size 0 stand for the Symbol entry and the absent size; GetFont runs on
        ' the same example after Load so it sees the loaded font table.
        Dim font = DirectCast(GetType(RTFExample).GetMethod("GetFont", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(example, New Object() {0, 0.0F, ReportFontStyle.Regular}), ReportFont)
        Assert.Equal("Arial", font.Name)
        Assert.Equal(12, font.Size, 1)
    End Sub
End Class
