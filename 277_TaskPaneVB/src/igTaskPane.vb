#Region " Classes "
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Resources.ResourceManager
#End Region

''' <summary>
''' Docked task pane that links to opening, creating and playing files. Every link is handled in
''' explorerBar_ItemClick by its item key.
''' </summary>
Public Class igTaskPane

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds a single group whose sections are a bold label, a separator and a set of blue link
    ''' items. The item keys set here are what explorerBar_ItemClick switches on, so renaming a key
    ''' means changing its Case too.
    ''' </summary>
    Private Sub InitializeExplorerBar()
        'The group that holds all of the tasks
        Dim taskPaneGroup As UltraExplorerBarGroup = Nothing

        'Set the font to a system installed true type
        Me.explorerBar.Appearance.FontData.Name = "Tahoma"

        'Set the ExplorerBar style
        Me.explorerBar.ImageTransparentColor = Color.Magenta
        Me.explorerBar.Style = UltraExplorerBarStyle.Listbar
        Me.explorerBar.ViewStyle = UltraExplorerBarViewStyle.Office2003
        ' With default images off, an item without its own Image draws no placeholder.
        Me.explorerBar.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.False

        'Give the bar a plain window background
        Me.explorerBar.Appearance.BackColor = SystemColors.Window
        ' With no gradient, the Window color fills the bar flat.
        Me.explorerBar.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None


        Me.explorerBar.GroupSettings.Style = GroupStyle.SmallImagesWithText
        'Give each group header a plain control colored, bold title
        'and a 3D header button.
        Me.explorerBar.GroupSettings.AppearancesSmall.HeaderAppearance.BackColor = SystemColors.Control
        Me.explorerBar.GroupSettings.AppearancesSmall.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.explorerBar.GroupSettings.AppearancesSmall.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Me.explorerBar.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D

        'Set the margins for the group to 0 so that the ExplorerBar fits into the
        'UserControl with no white space around it.
        Me.explorerBar.Margins.Left = 0
        Me.explorerBar.Margins.Right = 0
        Me.explorerBar.Margins.Top = 0
        Me.explorerBar.Margins.Bottom = 0

        'Set the margins of the group's item area.
        Me.explorerBar.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.explorerBar.GroupSettings.ItemAreaInnerMargins.Right = 0
        ' The 5 pixels keep the first item from touching the group header.
        Me.explorerBar.GroupSettings.ItemAreaInnerMargins.Top = 5
        Me.explorerBar.GroupSettings.ItemAreaInnerMargins.Bottom = 0

        Me.explorerBar.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.explorerBar.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.explorerBar.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.explorerBar.GroupSettings.ItemAreaOuterMargins.Bottom = 0

#Region " New Document "
        ' All four sections live in this one group. Adding a second group with the same key would
        ' clash.
        taskPaneGroup = Me.explorerBar.Groups.Add("NewDocument", My.Resources.NewDocument)

        'Prevent the item's image from drawing - the task name will be bold instead
        taskPaneGroup.ItemSettings.AppearancesSmall.Appearance.Image = Nothing
        'Make sure the bold text is centered in the group
        taskPaneGroup.ItemSettings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

        'Set the HotTrack style used by the group's items
        taskPaneGroup.ItemSettings.HotTrackStyle = ItemHotTrackStyle.HighlightText

        'Open a document
        Dim uebItem As UltraExplorerBarItem = taskPaneGroup.Items.Add("OpenDocument", My.Resources.OpenADocument)
        'make the task name appear as a label - do not display the item image
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        'set the text indent to 0 so it is centered
        uebItem.Settings.Indent = 0
        'bold the task name
        uebItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        'Create a separator for the task name
        uebItem = taskPaneGroup.Items.Add("Separator1", "")
        ' Each separator needs its own key (Separator1 to Separator4) within the group.
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator

        'Add 5 existing documents
        For i As Integer = 0 To MAX_EXISTING_ITEMS - 1 Step 1
            ' Loop 0 to MAX_EXISTING_ITEMS - 1 gives 5 items, keys "Document0" to "Document4". No
            ' image is set, which is why they get the larger indent.
            uebItem = taskPaneGroup.Items.Add("Document" + i.ToString(), My.Resources.Document + " " + i.ToString())

            'Make the item look like a hyperlink and use the standard indent for no image
            uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
            uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
            uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
            uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
            ' 36 rather than 15, since these items have no image in front of the text.
            uebItem.Settings.Indent = NO_IMAGE_INDENT
        Next

        'Browse for more documents
        uebItem = taskPaneGroup.Items.Add("MoreDocuments", My.Resources.MoreDocuments)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        ' The image indexes used in this method run from 0 to 5, so imageList1 must hold at least
        ' 6 images.
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(0)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT

#End Region

#Region " Create New "

        'Select a template to create one
        uebItem = taskPaneGroup.Items.Add("New", My.Resources.CreateNew)
        'make the task name appear as a label - do not display the item image
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        'set the text indent to 0 so it is centered
        uebItem.Settings.Indent = 0
        'bold the task name
        uebItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        'Create a separator for the task name
        uebItem = taskPaneGroup.Items.Add("Separator2", "")
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator

        'Blank Document
        uebItem = taskPaneGroup.Items.Add("BlankDocument", My.Resources.BlankDocument)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(1)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left

        'Blank Web Page
        uebItem = taskPaneGroup.Items.Add("BlankWebPage", My.Resources.BlankWebPage)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(2)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left

        'Blank email
        uebItem = taskPaneGroup.Items.Add("BlankEmail", My.Resources.BlankEmail)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(3)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left

        'Blank Image
        uebItem = taskPaneGroup.Items.Add("BlankImage", My.Resources.BlankImage)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(4)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
#End Region

#Region " Household Sounds "
        'Household Sounds - these are Windows standard sounds.
        uebItem = taskPaneGroup.Items.Add("Sounds", My.Resources.Sounds)
        'make the task name appear as a label - do not display the item image
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        'set the text indent to 0 so it is centered
        uebItem.Settings.Indent = 0
        'bold the task name
        uebItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        'Create a separator for the task name
        uebItem = taskPaneGroup.Items.Add("Separator3", "")
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator

        'Play Wave File
        uebItem = taskPaneGroup.Items.Add("PlayWaveFile", My.Resources.PlayWaveFile)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(5)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
#End Region

#Region " Video "

        'Video Header - will play a video file on systems with Windows Media Player
        uebItem = taskPaneGroup.Items.Add("Video", My.Resources.Video)
        'make the task name appear as a label - do not display the item image
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        'set the text indent to 0 so it is centered
        uebItem.Settings.Indent = 0
        'bold the task name
        uebItem.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        'Create a separator for the task name
        uebItem = taskPaneGroup.Items.Add("Separator4", "")
        uebItem.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator

        'Play Video File - assumes the Windows Media Player is present
        uebItem = taskPaneGroup.Items.Add("PlayVideoFile", My.Resources.PlayVideoFile)
        uebItem.Settings.AppearancesSmall.Appearance.BackColor = Color.Transparent
        uebItem.Settings.AppearancesSmall.Appearance.ForeColor = Color.Blue
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        uebItem.Settings.AppearancesSmall.HotTrackAppearance.Cursor = Cursors.Hand
        uebItem.Settings.Indent = WITH_IMAGE_INDENT
        ' Reuses image 5, the same image as the wave file link.
        uebItem.Settings.AppearancesSmall.Appearance.Image = Me.imageList1.Images(5)
        uebItem.Settings.AppearancesSmall.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left

#End Region


    End Sub

    Private Sub explorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles explorerBar.ItemClick
        Dim fileName As String

        'Only react to items that are not labels or separators.
        If Not (e.Item.SettingsResolved.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label OrElse _
        e.Item.SettingsResolved.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator) Then

            ' Item keys are added in mixed case ("MoreDocuments", "PlayWaveFile"), so they are
            ' lowercased here and every Case label must be written in lowercase. A key added later
            ' without a lowercase Case below falls through to Case Else.
            Select Case e.Item.Key.ToLower()

                Case "moredocuments"
                    'Open a document, text files are always safe to open with Notepad.
                    fileName = Me.OpenFileDialog(".txt", My.Resources.TextFiles, My.Resources.OpenTextDocument)
                    If fileName IsNot Nothing AndAlso fileName.Length > 0 Then
                        ' The path is wrapped in quotes so a path with spaces reaches Notepad as
                        ' one argument. Wait is False, so Shell returns at once and the 5000 ms
                        ' timeout has no effect.
                        Shell("notepad.exe """ + fileName + """", Microsoft.VisualBasic.AppWinStyle.NormalFocus, False, 5000)
                    End If

                Case "blankdocument"
                    'notepad.exe will open with a new document
                    Shell("notepad.exe", Microsoft.VisualBasic.AppWinStyle.NormalFocus, False, 5000)

                Case "blankwebpage"
                    'Open a simple blank html page in notepad. Notepad can pick
                    'up the html file, but it doesn't launch the web browser and render a blank page.
                    Shell("notepad.exe New Web Page.htm", Microsoft.VisualBasic.AppWinStyle.NormalFocus, False, 5000)

                ' Clicking this link does nothing; it exists only to be shown.
                Case "blankemail"
                    'No simple mail launch, so nothing is done here.

                Case "blankimage"
                    'Open MS Paint with no file name
                    Shell("mspaint.exe", Microsoft.VisualBasic.AppWinStyle.NormalFocus, False, 5000)

                Case "playwavefile"
                    'Open a wave file
                    fileName = Me.OpenFileDialog(".wav", My.Resources.WaveFiles, My.Resources.OpenWaveFile)
                    If fileName IsNot Nothing AndAlso fileName.Length > 0 Then
                        'Use the Infragistics PlaySound method to load and play a WAV file
                        Infragistics.Win.UltraControlBase.PlaySound(fileName, Infragistics.Win.SoundFlags.Async)
                    End If

                Case "playvideofile"
                    'Similar to the above, prompt the user for an AVI
                    'file name, but use the Shell command to use Windows Media Player
                    Try
                        ' The dialog call is inside the Try as well, so any exception it raises is
                        ' also swallowed.
                        fileName = Me.OpenFileDialog(".avi", My.Resources.AviFiles, My.Resources.OpenVideoFile)
                        If fileName IsNot Nothing AndAlso fileName.Length > 0 Then
                            ' Shell raises an exception when wmplayer.exe cannot be started. The
                            ' Catch below swallows it, so a missing player does nothing.
                            Shell("wmplayer.exe """ + fileName + """", Microsoft.VisualBasic.AppWinStyle.NormalFocus, False, 5000)
                        End If
                    Catch
                        'wmplayer may not be present on every machine - ignore the error.
                    End Try

                ' The items keyed "Document0" to "Document4" reach this branch. Their text is
                ' My.Resources.Document plus a space and the index, so for index 3 the file is
                ' that text followed by " 3.txt". It is a relative name, resolved against
                ' Notepad's working directory.
                Case Else
                    'use the display text of the clicked item of the TaskPane as
                    'the name of a text file to open in Notepad.
                    fileName = e.Item.Text + ".txt"
                    Shell("notepad.exe """ + fileName + """", Microsoft.VisualBasic.AppWinStyle.NormalFocus, False, 5000)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows the shared dialog for one file and returns its full path, or an empty string when the
    ''' user cancels. Inside this class, Me.OpenFileDialog means this method, not the dialog type.
    ''' </summary>
    Private Function OpenFileDialog(ByVal defaultExt As String, ByVal filter As String, ByVal title As String) As String
        Me.openFileDialog1.DefaultExt = defaultExt
        Me.openFileDialog1.Filter = filter
        Me.openFileDialog1.Title = title
        Me.openFileDialog1.Multiselect = False
        ' Clearing FileName first makes a cancelled dialog return an empty string instead of the
        ' previous choice. The ShowDialog result is never checked, so callers treat an empty
        ' string as cancel.
        Me.openFileDialog1.FileName = String.Empty
        Me.openFileDialog1.ShowDialog()

        Return Me.openFileDialog1.FileName
    End Function

#Region " Constants "

    'Maximum "Recently Used" documents for this sample
    Private Const MAX_EXISTING_ITEMS As Integer = 5
    'Indent without an image in an UltraExplorerBarItem (see UltraExplorerBarItem.Settings.Indent)
    Private Const NO_IMAGE_INDENT As Integer = 36
    'Indent from the left lowest border to allow the image to be flush with 
    'the client area's left margin when the item image is displayed.
    Private Const WITH_IMAGE_INDENT As Integer = 15

#End Region

    ''' <summary>
    ''' The bar is filled on Load, after InitializeComponent in the constructor has created
    ''' explorerBar and imageList1. Calling InitializeExplorerBar again would add the group and
    ''' items a second time.
    ''' </summary>
    Private Sub igTaskPane_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'time to set up the task pane!
        InitializeExplorerBar()
    End Sub

End Class
