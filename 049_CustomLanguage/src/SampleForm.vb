' Builds a form that loads an XML grammar, lets the user edit XML text, and on each Parse click
' re-parses that text through a single TextDocument. The parsed syntax tree is shown twice: as a
' node tree in UltraTree1 and as colored text in RichTextBox1, with the diagnostic count in the
' status bar. The Load handler must run first, because it creates the document and attaches the
' Parse handler only after the grammar loads.
Imports Infragistics.Win.UltraWinToolbars
Imports System
Imports System.Windows.Forms
Imports System.Drawing.Design
Imports System.Collections.Generic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports System.ComponentModel
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports Infragistics.Win.Misc

Imports Infragistics.Documents

Namespace CustomLanguage
Public Class SampleForm

    ''' <summary>
    ''' Created once at load with the XML language and reused for every parse; it stays Nothing if
    ''' grammar loading fails.
    ''' </summary>
    Private _textDocument As Infragistics.Documents.TextDocument

#Region "Form Load"

    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' A missing theme stream only skips styling and does not stop the rest of the setup.
        Using stream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If (Not (stream) Is Nothing) Then Infragistics.Win.AppStyling.StyleManager.Load(stream)
        End Using

        ' A failed grammar load returns before the document is created, the Parse handler is
        ' attached or InitializeForm runs, so the Parse button then does nothing.
        Dim ebnfResult As Infragistics.Documents.Parsing.EbnfLoadResult = Infragistics.Documents.Parsing.Grammar.LoadEbnf(GetEbnf("XML.ebnf"))
        If Not ebnfResult.Success Then

            MessageBox.Show(String.Format("Ebnf parse operation failed with {0} errors.", ebnfResult.Errors.Count))
            Return

        End If

        Me.CreateTextDocument(XMLLanguage.Instance)
        txtCode.Text = GetXml()
        ' Clears any selection so the editor opens with the caret at the start of the sample.
        txtCode.SelectionStart = 0
        txtCode.SelectionLength = 0

        AddHandler btnParse.Click, AddressOf Me.btnParse_Click

        InitializeForm()
    End Sub

#End Region 'Form Load

#Region "Form Events"
    ' btnParse Click - Setting the text of the text document and parsing it, then we populate the tree and richtextbox. 
    Private Sub btnParse_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' The text is read before the null check so the document receives exactly what is in the
        ' editor at click time.
        Dim text As String = txtCode.Text

        If (Not (_textDocument) Is Nothing) Then

            ' Deleting first makes the document hold only the new text; without it, Append would
            ' add onto the previous parse's content.
            Me._textDocument.Delete()
            If (Not (text) Is Nothing) Then Me._textDocument.Append(text)

            Me._textDocument.Parse()

            'SyntaxTree of the TextDocument is a SyntaxTree that contains all the diagnostics/embeddeddocuments
            Me.PopulateTree(Me._textDocument.SyntaxTree)

            'Set the text of the richtextbox with a color-coded representation of the text that you set earlier.
            Me.SetRichTextBoxText(Me._textDocument.SyntaxTree)

            ' Diagnostics are collected from the root node, so the count covers the whole tree,
            ' not only the nodes shown in red.
            Dim errors As List(Of Parsing.NodeDiagnostic) = New List(Of Parsing.NodeDiagnostic)(Me._textDocument.SyntaxTree.RootNode.GetDiagnostics(Nothing))
            statusErrors.Text = String.Format(My.Resources.Resources.ErrorString, errors.Count)

            UltraTree1.ExpandAll()

        End If
    End Sub

#End Region 'Form Events

#Region " Methods "

    Public Sub InitializeForm()
		' Use the following lines of code to set the caption of the form.
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        ' Load images for use in the splitters.
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' Load sample code and description from resx.
        sampleInfo.SampleDescription = My.Resources.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

        ' Set the font of some of the UI components on the form.
        btnParse.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblSourceXMLData.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblTargetXMLData.Font = New Font(FontFamily.GenericSansSerif, 10)
    End Sub

    ''' <summary>
    ''' Wraps four resource fragments in a fixed declaration and root/node elements, one per line,
    ''' to form the editor's starting text.
    ''' </summary>
    Private Shared Function GetXml() As String
        Dim builder As New System.Text.StringBuilder
        builder.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?>")
        builder.AppendLine("<root>")
        builder.AppendLine("  <node>")
        builder.AppendLine(My.Resources.Resources.PlainText)
        builder.AppendLine(My.Resources.Resources.Entities)
        builder.AppendLine(My.Resources.Resources.CData)
        builder.AppendLine(My.Resources.Resources.Attributes)
        builder.AppendLine("  </node>")
        builder.AppendLine("</root>")
        Return builder.ToString()

    End Function

    ''' <summary>
    ''' Returns Nothing when the resource is absent instead of throwing.
    ''' </summary>
    Private Shared Function GetEbnf(ByVal resourceName As String) As String
		' This overload prefixes the resource name with SampleForm's namespace, so "XML.ebnf" must
		' be embedded under that namespace.
		Using resourceStream As System.IO.Stream = GetType(SampleForm).Module.Assembly.GetManifestResourceStream(GetType(SampleForm), resourceName)
            If resourceStream Is Nothing Then
				Return Nothing
			End If

			Using reader As System.IO.StreamReader = New System.IO.StreamReader(resourceStream)
				Return reader.ReadToEnd()
			End Using
		End Using

	End Function

    Private Sub CreateTextDocument(ByVal language As Infragistics.Documents.Parsing.LanguageBase)
        _textDocument = New Infragistics.Documents.TextDocument() With {.Language = language}
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch under a single "Root" node, so repeated parses never
    ''' accumulate stale nodes.
    ''' </summary>
    Private Sub PopulateTree(ByVal syntaxTree As Infragistics.Documents.Parsing.SyntaxTree)
        UltraTree1.Nodes.Clear()
        Dim rootTreeNode As UltraTreeNode = UltraTree1.Nodes.Add("Root")
        PopulateTree(syntaxTree.RootNode, rootTreeNode)
        UltraTree1.ExpandAll()
        UltraTree1.Nodes("Root").Selected = True
    End Sub

    ''' <summary>
    ''' Walks the syntax node's children in order, recursing into non-token nodes and adding token
    ''' nodes as leaves.
    ''' </summary>
    Private Shared Sub PopulateTree(ByVal syntaxNode As Infragistics.Documents.Parsing.SyntaxNode, ByVal treeNode As UltraTreeNode)
        If syntaxNode IsNot Nothing Then
            For i As Integer = 0 To syntaxNode.ChildCount - 1
                Dim childNode As Infragistics.Documents.Parsing.SyntaxNode = syntaxNode.GetChild(i)
                Dim terminal As Infragistics.Documents.Parsing.TerminalSymbol = TryCast(childNode.Symbol, Infragistics.Documents.Parsing.TerminalSymbol)
                ' The end-of-stream terminal is shown as "$" and ends this level's loop, so any
                ' children after it are not added.
                If terminal IsNot Nothing AndAlso terminal.IsEndOfStream Then
                    treeNode.Nodes.Add("$")
                    Return
                End If

                ' Token nodes show their source text; other nodes show their grammar symbol name.
                Dim newTreeNode As New UltraTreeNode() With {.Text = If(childNode.IsTokenNode, childNode.GetText(False), childNode.Symbol.Name)}
                treeNode.Nodes.Add(newTreeNode)

                If Not childNode.IsTokenNode Then
                    newTreeNode.Override.NodeAppearance.ForeColor = Color.Blue
                    PopulateTree(childNode, newTreeNode)
                ElseIf childNode.ContainsDiagnostics Then
                    ' A token with diagnostics is colored red, and its label is replaced by the
                    ' message of its first diagnostic.
                    newTreeNode.Override.NodeAppearance.ForeColor = Color.Red
                    Dim diagnostic As Infragistics.Documents.Parsing.NodeDiagnostic = childNode.GetDiagnostics(Nothing).FirstOrDefault()
                    If diagnostic.Node.Equals(childNode) OrElse childNode.IsTokenNode Then
                        newTreeNode.Text = diagnostic.Message
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the snapshot text into the rich text box, then colors each token in place by selecting
    ''' its span.
    ''' </summary>
    Private Sub SetRichTextBoxText(ByVal tree As Infragistics.Documents.Parsing.SyntaxTree)
        Dim snapshot As Infragistics.Documents.TextDocumentSnapshot = tree.Snapshot
        ' Requests every token from offset 0 of the snapshot.
        Dim tokens As IEnumerable(Of Infragistics.Documents.Parsing.Token) = snapshot.GetTokens(0, Nothing, False, False)
        With RichTextBox1
            .Text = snapshot.GetText()
            ' Counts the CRLF tokens passed so far. The rich text box stores each line break as
            ' one character, while token offsets count two.
            Dim offsetCorrection As Integer = 0
            For Each token As Infragistics.Documents.Parsing.Token In tokens
                Dim tokenText As String = token.Text
                If tokenText.Length <> 0 Then
                    ' Line-break tokens get no color and only advance the correction.
                    If tokenText.Equals(vbCrLf) Then
                        offsetCorrection += 1
                    Else
                        ' Example: after two CRLF tokens, a token at overall offset 50 is selected
                        ' at 48 in the rich text box.
                        .Select(token.OverallOffset - offsetCorrection, tokenText.Length)
                        Dim tokenColor As Color = XMLLanguage.GetColor(token.TerminalSymbol)
                        .SelectionColor = tokenColor
                    End If
                End If
            Next
        End With
    End Sub

#End Region ' Methods 
End Class 'SampleForm
End Namespace
