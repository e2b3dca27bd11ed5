' Builds a Word document with two nested bullet lists, in one of two ways, and can open it
' afterwards. The constructor applies a theme, sets localized captions and fills two combos with
' every numbering style. Clicking Generate reads the chosen engine and styles, then calls either
' GenerateDoc_Streamer, which writes paragraphs in sequence through a WordDocumentWriter, or
' GenerateDoc_Document, which builds a Document in memory and saves it. Both use ConfigureLevel
' for the two list levels and return the file name, or Nothing on failure. LaunchDocument then
' opens the file only when the launch box is checked.
Imports System.IO
Imports Infragistics.Documents.Word
Imports Infragistics.Extension
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinForm

Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinToolbars

Public Class SamplesForm
#Region "Private Fields"

    Private _loadedStyleLibraryList As System.Collections.Generic.List(Of String)

#End Region	' Private Fields

#Region "Constructor"

    ''' <summary>
    ''' If the theme resource is not found, theming is skipped. The stream is disposed right after
    ''' loading.
    ''' </summary>
    Public Sub New()
		'Set the default theme
        Dim theStream As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
		If theStream IsNot Nothing Then
			StyleManager.Load(theStream)
			theStream.Dispose()
		End If

        Me.InitializeComponent()

        ' String localization using .NET managed resources.
        Me.LocalizeStrings()

        Me.InitializeForm()

        Me.PopulateCombos()
    End Sub

    ''' <summary>
    ''' This must run after InitializeComponent because it touches the controls. Checking item 0
    ''' makes the streaming engine the default choice.
    ''' </summary>
    Private Sub LocalizeStrings()

        optEngine.Items(0).DisplayText = My.Resources.Streamer
        optEngine.Items(1).DisplayText = My.Resources.Document

        optEngine.Items(0).CheckState = CheckState.Checked

        Me.label1.Text = My.Resources.label1_Text
        Me.label2.Text = My.Resources.label2_Text
        Me.cmdGenerate.Text = My.Resources.cmdGenerate_Text
        Me.chkLaunch.Text = My.Resources.chkLaunch_Text
    End Sub

    Private Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
    End Sub

    ''' <summary>
    ''' Both combos hold the same full list of AutomaticNumberingStyle values and start on Bullet.
    ''' Clearing them first means a second call would not add duplicates.
    ''' </summary>
    Private Sub PopulateCombos()
        Me.cboLvl0.Items.Clear()
        Me.cboLvl1.Items.Clear()

        Dim styles As Array = [Enum].GetValues(GetType(AutomaticNumberingStyle))
        For Each style As AutomaticNumberingStyle In styles
            Me.cboLvl0.Items.Add(style)
            Me.cboLvl1.Items.Add(style)
        Next style

        Me.cboLvl0.Value = AutomaticNumberingStyle.Bullet
        Me.cboLvl1.Value = AutomaticNumberingStyle.Bullet
    End Sub

#End Region ' Constructor

#Region "Methods"

    ''' <summary>
    ''' When generation fails, filename is Nothing. File.Exists returns False for Nothing, so
    ''' nothing is opened.
    ''' </summary>
    Private Sub LaunchDocument(ByVal filename As String)
        If File.Exists(filename) AndAlso chkLaunch.Checked Then
            Process.Start(filename)
        End If
    End Sub

    ''' <summary>
    ''' All bullet and paragraph properties are created and configured before StartDocument is
    ''' called. After that, each paragraph is written strictly as StartParagraph, AddTextRun,
    ''' EndParagraph.
    ''' </summary>
    Private Function GenerateDoc_Streamer(ByVal lvl0Style As AutomaticNumberingStyle, ByVal lvl1Style As AutomaticNumberingStyle) As String
        Dim fileName As String = "BulletLists_Streamer.docx"
        '
        ' Create a streaming WordDocumentWriter, configure it with two bullet lists
        '
        Dim writer As WordDocumentWriter = Nothing
        Try
            ' The relative name places the file in the current working directory. An existing file
            ' with that name is written over.
            writer = WordDocumentWriter.Create(fileName)
            writer.Unit = UnitOfMeasurement.Inch

            Dim bulletLists As BulletProperties = writer.CreateBulletProperties()

            Me.ConfigureLevel(bulletLists.Levels(0), lvl0Style)
            Me.ConfigureLevel(bulletLists.Levels(1), lvl1Style)

            Dim paraProperties1 As ParagraphProperties = writer.CreateParagraphProperties()
            paraProperties1.BulletLevel = bulletLists.Levels(0)

            Dim paraProperties2 As ParagraphProperties = writer.CreateParagraphProperties()
            paraProperties2.BulletLevel = bulletLists.Levels(1)

            '
            ' Start the document write-operation and output the two bullet lists.
            writer.StartDocument()
            Dim i As Integer = 1
            ' Both loops test their condition at the end, so each runs exactly three times. The
            ' result is 3 level-0 items, each followed by 3 level-1 items, for 12 paragraphs in
            ' all.
            Do
                writer.StartParagraph(paraProperties1)
                writer.AddTextRun(String.Format(My.Resources.BulletListLevel0, i))
                writer.EndParagraph()

                Dim j As Integer = 1
                Do
                    writer.StartParagraph(paraProperties2)
                    writer.AddTextRun(String.Format(My.Resources.BulletListLevel1, j))
                    writer.EndParagraph()

                    j += 1
                Loop While j <= 3

                i += 1
            Loop While i <= 3
            writer.EndDocument()

            writer.Close()
        Catch ex As Exception
            Infragistics.Win.UltraMessageBox.UltraMessageBoxManager.Show(Me, ex.Message, My.Resources.ErrorMessageTitle)
            Return Nothing
        Finally
            ' This runs on success and on the error path alike, so the writer is disposed even
            ' after Close, or after a failure partway through.
            If writer IsNot Nothing Then
                writer.Dispose()
            End If
        End Try

        ' Nothing is returned after an error, so no stale file is opened. LaunchDocument opens the
        ' name only if a file by that name exists in the current directory.
        Return fileName
    End Function

    ''' <summary>
    ''' Only Save is inside the Try. An exception while the content is being built is not caught
    ''' here.
    ''' </summary>
    Private Function GenerateDoc_Document(ByVal lvl0Style As AutomaticNumberingStyle, ByVal lvl1Style As AutomaticNumberingStyle) As String
        Dim filename As String = "BulletLists_Document.docx"
        '
        ' Create a new Document, configure it with two bullet lists.
        '
        Dim doc As Document = New Document()
        doc.Unit = UnitOfMeasurement.Inch

        Dim bulletLists As BulletProperties = doc.BulletProperties.Add()

        Me.ConfigureLevel(bulletLists.Levels(0), lvl0Style)
        Me.ConfigureLevel(bulletLists.Levels(1), lvl1Style)

        ' This uses the same 3 by 3 nesting as the streamer, with the 12 paragraphs appended to
        ' ContentBlocks in order.
        Dim i As Integer = 1
        Do
            Dim p1 As Paragraph = doc.ContentBlocks.AddParagraph()
            p1.Properties.BulletLevel = bulletLists.Levels(0)
            p1.ContentRuns.AddTextRun(String.Format(My.Resources.BulletListLevel0, i))

            Dim j As Integer = 1
            Do
                Dim p2 As Paragraph = doc.ContentBlocks.AddParagraph()
                p2.Properties.BulletLevel = bulletLists.Levels(1)
                p2.ContentRuns.AddTextRun(String.Format(My.Resources.BulletListLevel1, j))

                j += 1
            Loop While j <= 3

            i += 1
        Loop While i <= 3

        Try
            doc.Save(filename)
        Catch ex As Exception
            Infragistics.Win.UltraMessageBox.UltraMessageBoxManager.Show(Me, ex.Message, My.Resources.ErrorMessageTitle)
            Return Nothing
        End Try

        Return filename
    End Function

    ''' <summary>
    ''' The style is stored first, so the Bullet check sees the value just set. Numbered styles keep
    ''' their default font and text.
    ''' </summary>
    Private Sub ConfigureLevel(ByVal blp As BulletLevelProperties, ByVal style As AutomaticNumberingStyle)
        blp.NumberingStyle = style
        If blp.NumberingStyle = AutomaticNumberingStyle.Bullet Then
            ' To see a customized bullet-character, we specify a font and font-character.
            blp.Font.Name = "Wingdings"
            ' Level 0 gets one bullet character, and every other level gets the other.
            blp.BulletText = CStr(IIf(blp.Level = 0, "l", "o"))
        End If
        ' Indent is in inches because Unit is set to Inch before this call. Level 0 gives (0 + 1)
        ' * 0.25 = 0.25, and level 1 gives 0.5.
        blp.Indent = (blp.Level + 1) * 0.25F
    End Sub

    Private Sub cmdGenerate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGenerate.Click
        ' Only a value of exactly "Streamer" picks the streaming writer. Any other value,
        ' including none, goes to the Document path.
        Dim engine As String = CStr(optEngine.Value)

        ' These casts assume the combos still hold AutomaticNumberingStyle values, as
        ' PopulateCombos put them there.
        Dim lvl0Style As AutomaticNumberingStyle = CType(cboLvl0.Value, AutomaticNumberingStyle)
        Dim lvl1Style As AutomaticNumberingStyle = CType(cboLvl1.Value, AutomaticNumberingStyle)
        Dim filepath As String = Nothing

        If engine = "Streamer" Then
            filepath = GenerateDoc_Streamer(lvl0Style, lvl1Style)
        Else
            filepath = GenerateDoc_Document(lvl0Style, lvl1Style)
        End If

        ' The resulting document is launched. 
        LaunchDocument(filepath)
    End Sub

#End Region ' Methods

End Class
