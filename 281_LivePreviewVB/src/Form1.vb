Imports Infragistics.Win.UltraWinToolbars

Public Class Form1
    ''' <summary>
    ''' Determines whether or not we are in Live Preview mode
    ''' </summary>
    Private isLivePreviewActive As Boolean = False

    ''' <summary>
    ''' The last valid font - used to determine next and previous sizes in the live preview
    ''' </summary>
    Private lastValidSelectionFont As Font

    ''' <summary>
    ''' The galleries we will use for the live preview
    ''' </summary>
    Private fontColorGallery As PopupGalleryTool
    Private fontSizeGallery As PopupGalleryTool
    Private fontFamilyGallery As PopupGalleryTool

    ''' <summary>
    ''' The entry point into our application... creates the form and runs it
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    ''' <summary>
    ''' The form1 constructor - creates the ui and ribbon
    ''' </summary>
    Public Sub New()
        ' Required by InitializeComponent
        InitializeComponent()
        ' Must be set before InitializeRibbon, because the gallery update methods read its Name,
        ' FontFamily and Size.
        lastValidSelectionFont = Me.Font
        InitializeRibbon()
    End Sub

    ''' <summary>
    ''' Hides the live preview if it is active
    ''' </summary>
    Private Sub HideLivePreview()
        If isLivePreviewActive Then
            ' Undo reverts the preview because each preview starts by hiding the previous one.
            ' That keeps at most one preview change on the undo stack. Setting the flag only after
            ' a change is made ensures Undo never reverts a real user edit.
            RichTextBox1.Undo()
            isLivePreviewActive = False
        End If
    End Sub

    ''' <summary>
    ''' Initializes the font color gallery
    ''' </summary>
    Private Sub InitializeColorGallery()
        fontColorGallery.SharedProps.Caption = My.Resources.BackColor
        fontColorGallery.SharedProps.KeyTip = "C"
        fontColorGallery.ItemSettings.Appearance.BorderColor = Color.Gray
        fontColorGallery.ItemPadding.Bottom = 1
        fontColorGallery.ItemPadding.Right = 1
        fontColorGallery.ItemSizeInPreview = New Size(15, 15)
        fontColorGallery.MinPreviewColumns = 10

        ' Loop through the known colors and add 1 to the font color gallery for each one
        For Each kc As KnownColor In System.Enum.GetValues(GetType(KnownColor))
            Dim itemColor As Color = Color.FromKnownColor(kc)
            Dim item As GalleryToolItem = fontColorGallery.Items.Add(itemColor.Name)
            item.Settings.Appearance.BackColor = itemColor
            item.Title = itemColor.Name
            ' Example: Color.Red gives "R = 255, G = 0, B = 0".
            item.Description = "R = " & itemColor.R & ", G = " & itemColor.G & ", B = " & itemColor.B
            item.Tag = itemColor
        Next
    End Sub

    ''' <summary>
    ''' Initializes the font size gallery
    ''' </summary>
    Private Sub InitializeFontSizeGallery()
        fontSizeGallery.SharedProps.KeyTip = "S"
        fontSizeGallery.ItemStyle = Infragistics.Win.UltraWinToolbars.ItemStyle.MenuCommand
        ' The gallery has no items yet, so this only sets the caption. The selected key is Nothing
        ' until a later update finds a matching item.
        UpdateFontSizeGallery()
        fontSizeGallery.ShowPreviewInRibbon = False
        fontSizeGallery.MinDropDownColumns = 1
        fontSizeGallery.MaxDropDownColumns = 1

        ' Loop through the various font sizes and add 1 to the font size gallery from 6 - 25
        Dim i As Single = 6.0F
        Do
            Dim item As GalleryToolItem = fontSizeGallery.Items.Add(i.ToString())
            item.Title = i.ToString()
            item.Tag = i
            i += 0.5F
        Loop While i <= 25.0F
    End Sub

    ''' <summary>
    ''' Initializes the font family gallery
    ''' </summary>
    Private Sub InitializeFontFamilyGallery()
        fontFamilyGallery.SharedProps.KeyTip = "F"
        fontFamilyGallery.ItemStyle = Infragistics.Win.UltraWinToolbars.ItemStyle.MenuCommand
        UpdateFontFamilyGallery()
        fontFamilyGallery.ShowPreviewInRibbon = False
        fontFamilyGallery.MinDropDownColumns = 1
        fontFamilyGallery.MaxDropDownColumns = 1

        For Each family As FontFamily In FontFamily.Families
            If family.Name <> "Cambria Math" Then
                Dim item As GalleryToolItem = fontFamilyGallery.Items.Add(family.Name)
                item.Settings.Appearance.FontData.Name = family.Name
                item.Title = family.Name
                Dim description As String = ""
                If family.IsStyleAvailable(FontStyle.Regular) Then
                    ' Each available style is appended as formatted markup in its own font, so the
                    ' description previews the styles.
                    description &= " <span style=""font-family:" & family.Name & """>" & My.Resources.Regular & "</span>"
                End If

                If family.IsStyleAvailable(FontStyle.Bold) Then
                    description &= " <span style=""font-family:" & family.Name & " font-weight:bold"">" & My.Resources.Bold & "</span>"
                End If

                If family.IsStyleAvailable(FontStyle.Italic) Then
                    description &= " <span style=""font-family:" & family.Name & " font-style:italic"">" & My.Resources.Italic & "</span>"
                End If

                If family.IsStyleAvailable(FontStyle.Underline) Then
                    description &= " <span style=""font-family:" & family.Name & " text-decoration:underline"">" & My.Resources.Underline & "</span>"
                End If

                item.Description = My.Resources.StylesAvailable & description
                item.Tag = family
            End If
        Next
    End Sub

    ''' <summary>
    ''' Initializes the ribbon and sets all the tools up
    ''' </summary>
    Private Sub InitializeRibbon()
        UltraToolbarsManager1.Ribbon.Visible = True
        ' The image is read from the folder above the executable's folder. Image.FromFile throws
        ' if the file is missing there.
        UltraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = System.Drawing.Image.FromFile(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "/../igMenu.png")

        Dim exitButton As New ButtonTool("Exit")
        UltraToolbarsManager1.Tools.Add(exitButton)
        exitButton.SharedProps.AppearancesSmall.Appearance.Image = System.Drawing.Image.FromFile(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "/../exit.png")
        exitButton.SharedProps.Caption = My.Resources.ExitCaption
        exitButton.SharedProps.DisplayStyle = ToolDisplayStyle.ImageAndText
        exitButton.SharedProps.KeyTip = "X"
        ' Refers to the tool registered above under the key "Exit". The key is also the one
        ' matched in the ToolClick handler.
        UltraToolbarsManager1.Ribbon.ApplicationMenu.FooterToolbar.Tools.AddTool("Exit")

        Dim tab As RibbonTab = UltraToolbarsManager1.Ribbon.Tabs.Add("Home")
        tab.KeyTip = "H"
        tab.Caption = My.Resources.Home

        Dim group As RibbonGroup = tab.Groups.Add("Format")
        group.KeyTip = "ZF"
        group.Caption = My.Resources.Format

        ' Each tool is registered with the manager before the group adds it by key below. AddTool
        ' looks the tool up by that key.
        fontColorGallery = New PopupGalleryTool("FontColor")
        UltraToolbarsManager1.Tools.Add(fontColorGallery)

        fontFamilyGallery = New PopupGalleryTool("FontFamily")
        UltraToolbarsManager1.Tools.Add(fontFamilyGallery)

        fontSizeGallery = New PopupGalleryTool("FontSize")
        UltraToolbarsManager1.Tools.Add(fontSizeGallery)

        group.Tools.AddTool("FontColor")
        group.Tools.AddTool("FontFamily")
        group.Tools.AddTool("FontSize")

        AddHandler UltraToolbarsManager1.GalleryToolActiveItemChange, AddressOf UltraToolbarsManager1_GalleryToolActiveItemChange
        AddHandler UltraToolbarsManager1.GalleryToolItemClick, AddressOf UltraToolbarsManager1_GalleryToolItemClick

        InitializeColorGallery()
        InitializeFontFamilyGallery()
        InitializeFontSizeGallery()
    End Sub

    ''' <summary>
    ''' Commits the change to the font color selection
    ''' </summary>
    ''' <param name="newColor">The color of the new font selection</param>
    Private Sub ApplyNewFontColor(ByVal newColor As Color)
        RichTextBox1.SelectionColor = newColor
    End Sub

    ''' <summary>
    ''' Makes the live preview of the font color selection change
    ''' </summary>
    ''' <param name="newColor">The color of the new font selection</param>
    Private Sub UpdateLivePreviewFontColor(ByVal newColor As Color)
        ' Reverts any earlier preview first, so only this change is left to undo.
        HideLivePreview()
        RichTextBox1.SelectionColor = newColor
        isLivePreviewActive = True
    End Sub

    ''' <summary>
    ''' Commits the change to the font family selection
    ''' </summary>
    ''' <param name="newFontFamily">The font family of the new font selection</param>
    Private Sub ApplyNewFontFamily(ByVal newFontFamily As FontFamily)
        Dim newFont As Font = CreateFontFromFontFamily(newFontFamily)

        If newFont IsNot Nothing Then
            RichTextBox1.SelectionFont = newFont
            ' lastValidSelectionFont changes only on commit or a selection change, never during a
            ' preview. Successive previews therefore build on the committed font, not on the
            ' previous preview.
            lastValidSelectionFont = newFont
            UpdateFontFamilyGallery()
        End If
    End Sub

    ''' <summary>
    ''' Creates a font using the specified font family
    ''' </summary>
    ''' <param name="family">The font family of the new font</param>
    Private Function CreateFontFromFontFamily(ByVal family As FontFamily) As Font
        ' Keep the current style if the family supports it, otherwise fall back in the order
        ' Regular, Bold, Italic, Underline. Example: Bold text moved to a family with only Regular
        ' gets Regular. Nothing is returned when no style is available.
        Dim style As FontStyle = lastValidSelectionFont.Style
        If Not family.IsStyleAvailable(style) Then
            If family.IsStyleAvailable(FontStyle.Regular) Then
                style = FontStyle.Regular
            ElseIf family.IsStyleAvailable(FontStyle.Bold) Then
                style = FontStyle.Bold
            ElseIf family.IsStyleAvailable(FontStyle.Italic) Then
                style = FontStyle.Italic
            ElseIf family.IsStyleAvailable(FontStyle.Underline) Then
                style = FontStyle.Underline
            Else
                Return Nothing
            End If
        End If
        Return New Font(family, lastValidSelectionFont.Size, style)
    End Function

    ''' <summary>
    ''' Updates the font family gallery with the selected font family
    ''' </summary>
    Private Sub UpdateFontFamilyGallery()
        fontFamilyGallery.SharedProps.Caption = My.Resources.Font & lastValidSelectionFont.Name
        If fontFamilyGallery.Items.Exists(lastValidSelectionFont.FontFamily.Name) Then
            fontFamilyGallery.SelectedItemKey = lastValidSelectionFont.FontFamily.Name
        Else
            fontFamilyGallery.SelectedItemKey = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Makes the live preview of the font family selection change
    ''' </summary>
    ''' <param name="newFontFamily">The font family of the new font selection</param>
    Private Sub UpdateLivePreviewFontFamily(ByVal newFontFamily As FontFamily)
        HideLivePreview()
        Dim newFont As Font = CreateFontFromFontFamily(newFontFamily)

        ' If no style fits, nothing was changed, so the flag stays False and the next
        ' HideLivePreview will not call Undo.
        If newFont IsNot Nothing Then
            RichTextBox1.SelectionFont = newFont
            isLivePreviewActive = True
        End If
    End Sub

    ''' <summary>
    ''' Commits the change to the font size selection
    ''' </summary>
    ''' <param name="newSize">The size of the new font selection</param>
    Private Sub ApplyNewFontSize(ByVal newSize As Single)
        Dim newFont As Font = CreateFontFromSize(newSize)
        RichTextBox1.SelectionFont = newFont
        lastValidSelectionFont = newFont
        UpdateFontSizeGallery()
    End Sub

    ''' <summary>
    ''' Creates a font using the specified size
    ''' </summary>
    ''' <param name="newSize">The size of the new font selection</param>
    Private Function CreateFontFromSize(ByVal newSize As Single) As Font
        ' Keeps the family and style of the last committed font and changes only the size.
        Return New Font(lastValidSelectionFont.FontFamily, newSize, lastValidSelectionFont.Style)
    End Function

    ''' <summary>
    ''' Updates the font size gallery with the selected font size
    ''' </summary>
    Private Sub UpdateFontSizeGallery()
        fontSizeGallery.SharedProps.Caption = My.Resources.Size & lastValidSelectionFont.Size
        ' Items are keyed by Single.ToString(), so a size of 10.5 matches the "10.5" item. A size
        ' off the 0.5 grid, such as 10.25, matches none and clears the selection.
        If fontSizeGallery.Items.Exists(lastValidSelectionFont.Size.ToString()) Then
            fontSizeGallery.SelectedItemKey = lastValidSelectionFont.Size.ToString()
        Else
            fontSizeGallery.SelectedItemKey = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Makes the live preview of the font size selection change
    ''' </summary>
    ''' <param name="newSize">The size of the new font selection</param>
    Private Sub UpdateLivePreviewFontSize(ByVal newSize As Single)
        ' Reverts any earlier preview first, so only this change is left to undo.
        HideLivePreview()
        RichTextBox1.SelectionFont = CreateFontFromSize(newSize)
        isLivePreviewActive = True
    End Sub

    Private Sub RichTextBox1_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RichTextBox1.SelectionChanged
        Dim f As Font = RichTextBox1.SelectionFont
        ' SelectionFont can be Nothing when the selection spans several fonts. In that case the
        ' last single font is kept so the galleries and new fonts still have a base.
        If f IsNot Nothing Then
            lastValidSelectionFont = f
        End If

        UpdateFontFamilyGallery()
        UpdateFontSizeGallery()
    End Sub

    ''' <summary>
    ''' The live preview change event
    ''' </summary>
    ''' <param name="sender">The object that fired the event - the toolbarsmanager</param>
    ''' <param name="e">Event arguments containing the gallery and item.</param>
    Private Sub UltraToolbarsManager1_GalleryToolActiveItemChange(ByVal sender As Object, ByVal e As GalleryToolItemEventArgs) Handles UltraToolbarsManager1.GalleryToolActiveItemChange
        ' Previews run only when text is selected. With an empty selection neither previews nor
        ' their removal happen here.
        If RichTextBox1.SelectionLength <> 0 Then
            If e.Item IsNot Nothing Then
                ' Focus leaves the text box while an item is hovered. It is given back to the text
                ' box when the active item becomes Nothing.
                Me.ActiveControl = Nothing

                ' Figure out the proper gallery we are live previewing and handle it properly
                Select Case e.GalleryTool.Key
                    ' These keys must match the keys given to the PopupGalleryTools in
                    ' InitializeRibbon.
                    Case "FontColor"
                        ' The Tag types match what the initializers stored: Color, FontFamily and
                        ' Single.
                        UpdateLivePreviewFontColor(DirectCast(e.Item.Tag, Color))
                        Exit Select
                    Case "FontFamily"
                        UpdateLivePreviewFontFamily(DirectCast(e.Item.Tag, FontFamily))
                        Exit Select
                    Case "FontSize"
                        UpdateLivePreviewFontSize(CSng(e.Item.Tag))
                        Exit Select
                End Select
            Else
                ' When the active item is null, this means we are getting the control back (after a user clicks from a gallery).
                If e.GalleryTool.Key = "FontColor" OrElse e.GalleryTool.Key = "FontFamily" OrElse e.GalleryTool.Key = "FontSize" Then
                    ' Need to remove the live preview
                    HideLivePreview()
                End If
                Me.ActiveControl = RichTextBox1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The user click event
    ''' </summary>
    ''' <param name="sender">The object that fired the event - the toolbarsmanager</param>
    ''' <param name="e">Event arguments containing the gallery and item</param>
    Private Sub UltraToolbarsManager1_GalleryToolItemClick(ByVal sender As Object, ByVal e As GalleryToolItemEventArgs) Handles UltraToolbarsManager1.GalleryToolItemClick
        ' Remove the live preview since we have committed to this selection
        HideLivePreview()

        ' Figure out the proper gallery we are live previewing and handle it properly
        Select Case e.GalleryTool.Key
            ' HideLivePreview has already run, so the commit below applies to the original
            ' formatting and not on top of the preview.
            Case "FontColor"
                ApplyNewFontColor(DirectCast(e.Item.Tag, Color))
                Exit Select
            Case "FontFamily"
                ApplyNewFontFamily(DirectCast(e.Item.Tag, FontFamily))
                Exit Select
            Case "FontSize"
                ApplyNewFontSize(CSng(e.Item.Tag))
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Handle clicks on non-gallery the tools
    ''' </summary>
    ''' <param name="sender">The object that fired the event - the toolbarsmanager</param>
    ''' <param name="e">Event arguments containing the tool object</param>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Exit"
                ' Closing this form ends Application.Run in Main.
                Close()
                Exit Select
        End Select
    End Sub
End Class
