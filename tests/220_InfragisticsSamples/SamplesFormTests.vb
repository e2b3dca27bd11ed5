' Runs the bullet list sample end to end and reads the documents it writes back as raw
' WordprocessingML. Because the form writes to the current directory, each test instance makes its
' own temporary folder, moves there in the constructor, and in Dispose moves back and deletes the
' folder. Paragraphs and Formats open the .docx as a zip archive and boil document.xml and
' numbering.xml down to short strings the asserts can compare. The launch box is unchecked at
' start so no generated file opens in a viewer.
Imports System.IO
Imports System.IO.Compression
Imports System.Xml.Linq
Imports Infragistics.Documents.Word
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

''' <summary>The form writes its documents to the current directory, so each test runs in a folder of its own.</summary>
Public Class SamplesFormTests
    Implements IDisposable

    ''' <summary>
    ''' The WordprocessingML main namespace, needed to match any element or attribute in these
    ''' parts.
    ''' </summary>
    Private Shared ReadOnly W As XNamespace = "http://schemas.openxmlformats.org/wordprocessingml/2006/main"
    Private ReadOnly oldDirectory As String = Environment.CurrentDirectory
    ''' <summary>
    ''' A new GUID in the name gives each test instance its own folder, so parallel or leftover runs
    ''' do not collide.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "InfragisticsSamples220.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly form As New SamplesForm()

    Public Sub New()
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        form.Show()
        ' The document is not opened in a viewer.
        Find(Of UltraCheckEditor)("chkLaunch").Checked = False
    End Sub

    ''' <summary>
    ''' The folder is left as current directory before it is deleted, since Windows will not remove
    ''' the current directory of a running process.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Environment.CurrentDirectory = oldDirectory
        Directory.Delete(folder, True)
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Opens a single entry of the .docx zip and parses it; GetEntry returns Nothing for an absent
    ''' entry, which makes Open throw.
    ''' </summary>
    Private Shared Function Part(docx As String, name As String) As XDocument
        Using zip As ZipArchive = ZipFile.OpenRead(docx)
            Using stream As Stream = zip.GetEntry(name).Open()
                Return XDocument.Load(stream)
            End Using
        End Using
    End Function

    ''' <summary>Each paragraph's list level and text.</summary>
    Private Shared Function Paragraphs(docx As String) As List(Of String)
        ' Single() throws unless each paragraph has exactly one ilvl, so every paragraph must be a
        ' list item; a paragraph reads like "0:Bullet list level 0, item 1".
        Return Part(docx, "word/document.xml").Descendants(W + "p").
            Select(Function(p) p.Descendants(W + "ilvl").Single().Attribute(W + "val").Value & ":" & String.Concat(p.Descendants(W + "t").Select(Function(t) t.Value))).ToList()
    End Function

    ''' <summary>The number format and text of levels 0 and 1.</summary>
    Private Shared Function Formats(docx As String) As String()
        ' Numbering definitions list their levels in order, so the first two lvl elements are
        ' levels 0 and 1, e.g. "decimal %1.".
        Return Part(docx, "word/numbering.xml").Descendants(W + "lvl").Take(2).
            Select(Function(l) l.Element(W + "numFmt").Attribute(W + "val").Value & " " & l.Element(W + "lvlText").Attribute(W + "val").Value).ToArray()
    End Function

    <Fact>
    Public Sub Generate_WithTheStreamer_WritesTwoLevelListsInTheChosenStyles()
        ' The streamer engine is the default choice, so this test only picks the two numbering
        ' styles.
        Assert.Equal("Streamer", Find(Of UltraOptionSet)("optEngine").Value)
        Find(Of UltraComboEditor)("cboLvl0").Value = AutomaticNumberingStyle.Decimal
        Find(Of UltraComboEditor)("cboLvl1").Value = AutomaticNumberingStyle.LowerLetter

        Find(Of UltraButton)("cmdGenerate").PerformClick()

        Dim paras = Paragraphs("BulletLists_Streamer.docx")
        ' The 12 paragraphs are three groups of four, one level 0 item followed by level 1 items 1
        ' to 3: index 3 is the last level 1 item of the first group, and index 4 starts the
        ' second.
        Assert.Equal(12, paras.Count)
        Assert.Equal("0:Bullet list level 0, item 1", paras(0))
        Assert.Equal("1:Bullet list level 1, item 3", paras(3))
        Assert.Equal("0:Bullet list level 0, item 2", paras(4))
        Assert.Equal({"decimal %1.", "lowerLetter %2."}, Formats("BulletLists_Streamer.docx"))
    End Sub

    <Fact>
    Public Sub Generate_WithTheDocumentModel_WritesWingdingsBulletsByDefault()
        Find(Of UltraOptionSet)("optEngine").Value = "Document"

        Find(Of UltraButton)("cmdGenerate").PerformClick()

        ' Each engine writes only its own file name, so the document model run leaves no streamer
        ' file behind.
        Assert.False(File.Exists("BulletLists_Streamer.docx"))
        Dim paras = Paragraphs("BulletLists_Document.docx")
        Assert.Equal(12, paras.Count)
        Assert.Equal("1:Bullet list level 1, item 1", paras(1))
        Assert.Equal({"bullet l", "bullet o"}, Formats("BulletLists_Document.docx"))
        ' The first run font in numbering.xml is Wingdings, the font the default bullet characters
        ' are drawn with.
        Assert.Equal("Wingdings", Part("BulletLists_Document.docx", "word/numbering.xml").Descendants(W + "rFonts").First().Attribute(W + "ascii").Value)
    End Sub

    <Fact>
    Public Sub Generate_WhenTheFileCannotBeWritten_ShowsTheErrorInAMessageBox()
        ' A folder in the file's place makes the writer fail.
        Directory.CreateDirectory("BulletLists_Streamer.docx")
        ' A message box blocks PerformClick in its own modal loop, so a timer has to read and
        ' close it from inside that loop.
        Dim shownCaption As String = Nothing
        Dim closer As New Timer() With {.Interval = 50}
        AddHandler closer.Tick, Sub(s, e)
                                    ' Every open form other than the sample form counts as the
                                    ' message box; its caption is recorded before it is closed.
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        shownCaption = open.Text
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            Find(Of UltraButton)("cmdGenerate").PerformClick()
        Finally
            ' Disposing the timer stops it, so it cannot close windows in a later test.
            closer.Dispose()
        End Try

        Assert.Equal("Error", shownCaption)
    End Sub

End Class
