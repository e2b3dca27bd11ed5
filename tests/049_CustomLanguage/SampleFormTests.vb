' Tests a code-viewer form that parses its text box with a custom XML grammar. The form fills a
' tree with one node per token under a Root node, colours a rich text box by terminal and shows an
' error count in the status strip. Form tests show a fresh form, pump it once and close it on
' Dispose. The second class tests the language directly: its colour map, the grammar and cached
' parse table that all instances share, and the rule that the xml keyword needs a non-word
' character after it.
Imports System.Drawing
Imports System.Reflection
Imports CustomLanguage
Imports Infragistics.Documents
Imports Infragistics.Documents.Parsing
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' The forms of the tests share WinForms state: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private ReadOnly Property Status As String
        Get
            ' The error count is an item of the status strip, looked up by name, not a control of
            ' its own.
            Return Find(Of StatusStrip)("statusStrip1").Items("statusErrors").Text
        End Get
    End Property

    Private Sub ClickParse()
        ' OnClick is protected, so reflection on Control raises the button's Click directly with
        ' empty event args.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of UltraButton)("btnParse"), New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Load_ShowsSampleXml_AndParse_FillsTreeColoursAndStatus()
        Dim code = Find(Of TextBox)("txtCode")
        Assert.StartsWith("<?xml version=""1.0""", code.Text)
        Assert.Equal("Code Viewer: Custom Language", Find(Of Infragistics.Extension.SampleInfoControl)("sampleInfo").SampleTitle)

        ClickParse()

        Dim root = Find(Of UltraTree)("UltraTree1").Nodes("Root")
        Assert.True(root.Selected)
        ' Tokens are listed in order, so the first node is the bracket that opens the declaration.
        Assert.Equal("<", root.Nodes(0).Text)
        Assert.Equal("$", root.Nodes(root.Nodes.Count - 1).Text)
        Assert.Equal("Errors: 0", Status)

        Dim rich = Find(Of RichTextBox)("RichTextBox1")
        ' Selecting one character and reading SelectionColor samples the colour painted there: an
        ' identifier in the declaration is dark red and the start of a CDATA section is blue.
        rich.Select(rich.Text.IndexOf("version"), 1)
        Assert.Equal(Color.DarkRed, rich.SelectionColor)
        rich.Select(rich.Text.IndexOf("<!["), 1)
        Assert.Equal(Color.Blue, rich.SelectionColor)
    End Sub

    <Fact>
    Public Sub Parse_ShowsAStrayCharacterInRed_AndCountsIt()
        ' The "%" is not valid here, so the parse counts exactly one error and colours that
        ' token's node red, with the character quoted in its text.
        Find(Of TextBox)("txtCode").Text = "<?xml?>" & vbLf & "<a %/>"
        ClickParse()

        Assert.Equal("Errors: 1", Status)
        Dim bad = Find(Of UltraTree)("UltraTree1").Nodes("Root").Nodes.Cast(Of UltraTreeNode)().Single(Function(n) n.Override.NodeAppearance.ForeColor = Color.Red)
        Assert.Contains("'%'", bad.Text)
    End Sub

    <Fact>
    Public Sub ParsingTwice_ReplacesTheTree()
        ' Parsing the default text and then a short declaration must leave one Root holding only
        ' the new tokens, not the old ones with the new appended.
        ClickParse()
        Find(Of TextBox)("txtCode").Text = "<?xml?>"
        ClickParse()

        Dim tree = Find(Of UltraTree)("UltraTree1")
        Assert.Equal(1, tree.Nodes.Count)
        Assert.Equal({"<", "?", "xml", "?", ">", "$"}, tree.Nodes("Root").Nodes.Cast(Of UltraTreeNode)().Select(Function(n) n.Text).ToArray())
    End Sub

End Class

Public Class XMLLanguageTests

    Private Shared Function Terminal(name As String) As TerminalSymbol
        ' Looks up a terminal of the shared grammar by its name.
        Return XMLLanguage.Instance.Grammar.TerminalSymbolFromName(name)
    End Function

    <Fact>
    Public Sub GetColor_MapsTerminalsByName()
        Assert.Equal(Color.Blue, XMLLanguage.GetColor(Terminal("TAG_OPEN")))
        Assert.Equal(Color.Black, XMLLanguage.GetColor(Terminal("LITERAL_OPEN")))
        Assert.Equal(Color.DarkRed, XMLLanguage.GetColor(Terminal("IDENTIFIER")))
        Assert.Equal(Color.DarkGray, XMLLanguage.GetColor(Terminal("CDATA_TEXT")))
        Assert.Equal(Color.Red, XMLLanguage.GetColor(Terminal("ENTITY_TEXT")))
        Assert.Equal(Color.DarkGreen, XMLLanguage.GetColor(Terminal("COMMENT_TEXT")))
    End Sub

    <Fact>
    Public Sub GetColor_OfAnUnlistedTerminal_IsOpaqueBlackByValue()
        ' The whitespace terminal has no colour of its own; the result has black's ARGB value but
        ' is not the named Color.Black, because Color equality also compares whether a colour is
        ' named.
        Dim c = XMLLanguage.GetColor(XMLLanguage.Instance.Grammar.WhitespaceSymbol)
        Assert.Equal(Color.Black.ToArgb(), c.ToArgb())
        Assert.NotEqual(Color.Black, c)
    End Sub

    <Fact>
    Public Sub AllInstances_ShareOneGrammarAndItsParseTable()
        ' A new instance is a different object from Instance yet reuses the same Grammar object,
        ' whose start symbol is RootContent.
        Dim other As New XMLLanguage()
        Assert.Same(XMLLanguage.Instance, XMLLanguage.Instance)
        Assert.NotSame(XMLLanguage.Instance, other)
        Assert.Same(XMLLanguage.Instance.Grammar, other.Grammar)
        Assert.Equal("RootContent", other.Grammar.StartSymbol.Name)

        Dim doc As New TextDocument() With {.Language = other}
        doc.Append("<?xml?>")
        doc.Parse()
        ' The first Parse builds the parse table and caches it on the grammar, and the second
        ' Parse must reuse that same object.
        Dim table = other.Grammar.CachedParseTable
        Assert.NotNull(table)
        doc.Parse()
        Assert.Same(table, other.Grammar.CachedParseTable)
    End Sub

    <Fact>
    Public Sub XmlKeyword_NeedsANonWordCharacterAfterIt()
        Dim doc As New TextDocument() With {.Language = XMLLanguage.Instance}
        ' In "<xmlns" the letters xml are followed by a word character, so the whole word must lex
        ' as IDENTIFIER, the token after "<", with no XML_DEC token.
        doc.Append("<xmlns a=""1""/>")
        doc.Parse()
        Dim names = doc.SyntaxTree.Snapshot.GetTokens(0, Nothing, False, False).Select(Function(t) t.TerminalSymbol.Name).ToArray()
        Assert.Equal("IDENTIFIER", names(1))
        Assert.DoesNotContain("XML_DEC", names)
    End Sub

End Class
