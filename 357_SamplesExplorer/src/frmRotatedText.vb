Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Namespace SamplesExplorer
''' --------------------------------------------------------------------------------------
''' <summary>
''' This sample demonstrates overriding the rendering of the column headers of a grid
''' to display the header captions horizontally, vertically or along a diagonal.
''' The text is displayed using the column header's caption.
''' </summary>
''' <remarks>
''' <list type="bullet">
''' <item>UltraGrid.UseOSThemes property of the grid.</item>
''' <item>UltraGridOverride.RowAppearance.BackColorAlpha property of the grid layout override.</item>
''' <item>UltraGridOverride.RowAlternateAppearance property of the grid layout override.</item>
''' <item>UltraGridOverride.HeaderAppearance.AlphaLevel property.</item>
''' <item>UltraGridOverride.HeaderAppearance.BackColorAlpha property.</item>
''' <item>UltraGridOverride.CellAppearance.BackColorAlpha property.</item>
''' <item>UltraGridOverride.CellAppearance.AlphaLevel property.</item>
''' <item>AppearanceBase.ImageBackground property.</item>
''' <item>AppearanceBase.ImageBackgroundOrigin property.</item>
''' <item>AppearanceBase.ImageBackgroundStyle property.</item>
''' <item>IUIElementDrawFilter interface.</item>
''' <item>DrawElement method.</item>
''' <item>GetPhasesToFilter method.</item>
''' <item>UltraGrid control.</item>
''' <item>AlphaBlendMode property of the control.</item>
''' <item>DrawFilter property of the control.</item>
''' <item>Drawing -- using DrawFilter property to intercept the ColumnHeaders and their text elements and drawing the captions.</item>
''' </list>
''' </remarks>
''' <example>
''' <p class="heading">Grid Requirements</p>
''' <p>The grid used in the sample is populated with traveler data from the SpaceFlights data.</p>
''' <p class="heading">Control Features</p>
''' <p>The <see cref="UltraGrid" /> control is bound on form load and its column captions are set in its InitializeLayout event.</p>
''' </example>
''' --------------------------------------------------------------------------------------

Public Class frmRotatedText
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase
    Implements Infragistics.Win.IUIElementDrawFilter

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Toggles the alpha blending on the grid depending on checked state of the checkbox
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub chkEnableAlphaBlending_CheckedChanged( _
        ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chkEnableAlphaBlending.CheckedChanged
        ' If the button is checked let's set a background image
        ' for the grid. We will then set the grid's AlphaBlendMode
        ' to turn on alpha blending so that the background image
        ' of the control "shows through" the alpha blended column
        ' headers and cells.
        '
        If Me.chkEnableAlphaBlending.Checked Then

            ' First we will set a background image for the control 
            ' and its elements
            '
            ' Get path of graphics files
            '
            Dim strGraphicsPath As String = clsSamplesPath.GraphicsPath

            ' ----------------------------
            ' UltraGrid - Background image
            ' ----------------------------

            With Me.gridRotatedHeaders.DisplayLayout.Appearance
                ' Image.FromFile throws if the file is missing, and it keeps the file open while
                ' the image lives.
                .ImageBackground = Image.FromFile( _
                    strGraphicsPath & "/Backgrounds/nasa_saturn_montage.jpg")
                ' Positions the picture relative to the grid as a whole and stretches it, so rows
                ' and headers each show their own part of one picture.
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Container
                .ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
            End With


            ' Set the grid's AlphaBlendMode to allow alpha blending
            ' for the alpha-enabled elements
            '
            Me.gridRotatedHeaders.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard

        Else

            ' Set the grid's AlphaBlendMode to prevent alpha blending
            '
            Me.gridRotatedHeaders.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

            ' Clear the background image of the grid
            '
            Dim oldImage As Image = Me.gridRotatedHeaders.DisplayLayout.Appearance.ImageBackground
            Me.gridRotatedHeaders.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()

        End If

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Form load event that fills grid
    ''' --------------------------------------------------------------------------------------
    Private Sub frmRotatedText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'The grid has its default caption set to "UltraGrid1"
        'reset this to "".
        '
        Me.gridRotatedHeaders.Text = ""

        ' Start with alpha blending disabled until the checkbox enables it
        '
        Me.gridRotatedHeaders.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

        ' Fill the grid
        '
        Dim travelersData As SpaceFlightsData = New SpaceFlightsData("")

        ' Setting DataSource raises InitializeLayout, where the alpha settings and the column
        ' captions are applied.
        Me.gridRotatedHeaders.DataSource = travelersData.GetTravelers(10, True)


        ' From here on the grid asks this form, through GetPhasesToFilter, which elements to pass
        ' to DrawElement.
        Me.gridRotatedHeaders.DrawFilter = Me

        ' Checking an option raises its CheckedChanged, which refreshes the grid. DrawElement
        ' reads the option buttons at paint time. With none checked it draws no caption at all,
        ' because the default caption text is always suppressed.
        optHorizontal.Checked = True


    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Initializes the grid layout
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub gridRotatedHeaders_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridRotatedHeaders.InitializeLayout
        ' Set the row appearance with a partially transparent background
        ' that will allow the grid's background image to be visible.
        '
        With e.Layout.Override

            ' Set an alpha value for the BackColor of RowAppearance
            '
            .RowAppearance.BackColorAlpha = Alpha.Transparent

            ' Because the row background is partially transparent, we don't
            ' want a different background color for even vs odd rows
            ' otherwise alternate rows would look different. So, we'll use
            ' the same appearance for even and odd rows
            '
            .RowAlternateAppearance = .RowAppearance

            ' Set up an alpha value and semi-transparent backcolor for the default
            ' cell appearance
            '
            .CellAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            ' 192 of 255 leaves cells about 75% opaque so the background picture shows through.
            ' This only takes effect while AlphaBlendMode is Standard.
            .CellAppearance.AlphaLevel = 192

            ' Set up an alpha value and semi-transparent backcolor for the default
            ' header appearance
            '
            .HeaderAppearance.AlphaLevel = 192
            ' Uses the same level as the cells so headers and rows blend alike.
            .HeaderAppearance.BackColorAlpha = Alpha.UseAlphaLevel

        End With


		Dim ultraRotatedHeadersBand As UltraGridBand = gridRotatedHeaders.DisplayLayout.Bands(0)

		With ultraRotatedHeadersBand
			' These keys must match the field names of the travelers data bound in Load.
			.Columns("FirstName").Header.Caption = My.Resources.frmRotatedText_FirstName
			.Columns("LastName").Header.Caption = My.Resources.frmRotatedText_LastName
			.Columns("Address").Header.Caption = My.Resources.frmRotatedText_Address
			.Columns("City").Header.Caption = My.Resources.frmRotatedText_City
			.Columns("State").Header.Caption = My.Resources.frmRotatedText_State
			.Columns("Zip").Header.Caption = My.Resources.frmRotatedText_Zip
			' Seven caption lines make the header tall enough for vertical and diagonal captions.
			' The diagonal steps are derived from this height.
			.ColHeaderLines = 7
		End With

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Called by the container form to hide this sample when not selected in the Samples Explorer.
    ''' --------------------------------------------------------------------------------------
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Called by the container form to retrieve this sample.
    ''' --------------------------------------------------------------------------------------
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' Without an owner the form keeps any earlier owner.
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If


        Me.Show()
        ' The Escape key now clicks btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True
    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Returns the description of the sample to be shown in the samples explorer.
    ''' --------------------------------------------------------------------------------------
    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmRotatedText_lblDescription_Text
        End Get
    End Property

    ''' --------------------------------------------------------------------------------------
    ''' Returns the name of the sample to be shown in the samples explorer.
    ''' --------------------------------------------------------------------------------------
    Public ReadOnly Property SampleName() As String
        Get
            Return My.Resources.frmRotatedText_SampleName
        End Get
    End Property

    ''' --------------------------------------------------------------------------------------
    ''' Returns the PreviewPicture of the sample to be shown in the samples explorer.
    ''' --------------------------------------------------------------------------------------
    Public ReadOnly Property PreviewPicture() As Image
        Get
            Dim graphicsPath As String = "\Previews\grid.png"
            ' Each read loads a new Image from disk.
            Return Image.FromFile(clsSamplesPath.GraphicsPath & graphicsPath)
        End Get
    End Property

    ''' --------------------------------------------------------------------------------------
    ''' Returns the type of the sample to be shown in the samples explorer.
    ''' --------------------------------------------------------------------------------------
    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Extensibility
        End Get
    End Property

    ''' --------------------------------------------------------------------------------------
    ''' Resizes the grid when the window is resized
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub frmRotatedText_Resize( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Resize

        ' if the window is being minimized then do NOT move
		' the controls we just set it to minimized.
		'
        If Me.WindowState <> FormWindowState.Minimized Then

            ' Size the grid to fill the form below the panel
            '
            Me.gridRotatedHeaders.SetBounds( _
                0, _
                    Me.Panel1.Height + 1, _
                        Me.Width - 30, _
                            Me.Height - (Me.Panel1.Height + 1) - 30)

		End If

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' DrawElement notification is called before each element that has been setup to
    ''' receive notifications is drawn.  This gives you an opportunity to modify properties
    ''' on the passed in DrawParams.
    ''' </summary>
    ''' <param name="drawPhase"></param>
    ''' <param name="drawParams"></param>
    ''' <returns>This method returns a boolean value either telling the control that you
    ''' either did or did not draw the element.  Return true if you did draw
    ''' the element, otherwise the control will draw it for you without any
    ''' additional notifications.</returns>
    ''' <remarks>At the time that this method is called, DrawParams is populated with all
    ''' the current property values that the control will draw with.</remarks>
    ''' --------------------------------------------------------------------------------------
    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement


        ' ------------------------------------------------------------------------------------------------------------------
        ' UltraWinGrid
        ' ------------------------------------------------------------------------------------------------------------------

        ' Suppress the default drawing of the column header text
        '
        If (drawParams.Element.GetType Is GetType(Infragistics.Win.TextUIElement) And _
            drawParams.Element.Parent.GetType Is GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement) And _
            drawParams.DrawPhase = Infragistics.Win.DrawPhase.BeforeDrawForeground) Then
            ' Returning True cancels the grid's own drawing of a caption text element inside a
            ' header, so only the caption drawn for the header element below shows. Returning
            ' False here would paint the default caption on top of the rotated one.
            Return True
        End If

        ' Get a reference to the header UI element whose column
        ' header we will be drawing on
        '
        Dim headerUIElement As Infragistics.Win.UltraWinGrid.HeaderUIElement = _
            CType(drawParams.Element, Infragistics.Win.UltraWinGrid.HeaderUIElement)

        ' Returning False leaves the element to the grid's default drawing.
        If headerUIElement Is Nothing Then Return False

        ' Get a reference to the ColumnHeader object. We'll need the header's caption
        '
        Dim header As Infragistics.Win.UltraWinGrid.ColumnHeader = _
            CType(headerUIElement.SelectableItem, Infragistics.Win.UltraWinGrid.ColumnHeader)

        If header Is Nothing Then Return False


        ' Get a reference to the UltraGridColumn. We'll need the the header's associated column
        '
        Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn = header.Column

        If column Is Nothing Then Return False

        ' A new brush and font are made on each call and disposed at the end. Every earlier return
        ' happens before they exist, so nothing is left undisposed there.
        Dim textBrush As New SolidBrush(System.Drawing.SystemColors.WindowText)
        Dim textSize As Integer = 10

        ' Diagonals use a smaller font, since each character gets only one step of the header's
        ' width and height.
        If Me.optDiagonal1.Checked Or Me.optDiagonal2.Checked Then
            textSize = 8
        End If
        Dim textFont As New Font("Arial", textSize)
        Dim text As String = header.Caption.ToUpper

        ' The vertical flag is the only difference between horizontal and vertical output.
        ' Diagonals draw one character at a time with the default format.
        Dim thisStringFormat As New StringFormat()
        If Me.optVertical.Checked Then
            thisStringFormat.Dispose()
            thisStringFormat = New StringFormat(StringFormatFlags.DirectionVertical)
        End If

        ' Measured with a 1000-pixel wrapping width, so longer captions wrap. Width and height
        ' feed the centering below.
        Dim textWidth As Single = drawParams.Graphics.MeasureString(text, textFont, 1000, thisStringFormat).Width
        Dim textheight As Single = drawParams.Graphics.MeasureString(text, textFont, 1000, thisStringFormat).Height

        ' RectInsideBorders keeps the text off the header border.
        Dim textXPos As Integer = drawParams.Element.RectInsideBorders.X
        Dim textYPos As Integer = drawParams.Element.RectInsideBorders.Y
        Dim textUIWidth As Integer = drawParams.Element.RectInsideBorders.Width
        Dim textUIHeight As Integer = drawParams.Element.RectInsideBorders.Height

        ' Set x and y positions so that text is centered in the column header
        ' when showin horizontally or vertically
        '
        If Not Me.optDiagonal1.Checked And Not Me.optDiagonal2.Checked Then
            ' Centers the measured text in the header. For X 100, width 80 and text width 40,
            ' textXPos becomes 100 + 40 - 20 = 120. For Y 0, height 100 and text height 16,
            ' textYPos becomes 42. Fractions are rounded when stored back into the Integer.
            textXPos = textXPos + (textUIWidth / 2) - (textWidth / 2)
            textYPos = textYPos + (textUIHeight / 2) - (textheight / 2)
        End If

        ' Horizontal and vertical draw the whole caption in one call, and the StringFormat sets
        ' the direction.
        If Me.optVertical.Checked Or Me.optHorizontal.Checked Then
            drawParams.Graphics.DrawString(text, textFont, textBrush, textXPos, textYPos, thisStringFormat)
        End If

        If Me.optDiagonal1.Checked Then
            ' Here we will create a cascading diagonal 
            ' to the right starting in the top left of the
            ' cell.
            '
            Dim lineOffset As Integer = 2
            Dim numChars As Integer = text.Length
            ' Spreads the characters across the header minus an 8-pixel margin (lineOffset * 4).
            ' For a header 88 wide and 108 high with caption "CITY", xIncrement = 80 / 4 = 20 and
            ' yIncrement = 100 / 4 = 25. The division is floating point and rounds when stored, so
            ' 80 / 3 gives 27. The caption must be non-empty: with zero characters the quotient is
            ' infinite or NaN and cannot convert to Integer.
            Dim xIncrement As Integer = (textUIWidth - (lineOffset * 4)) / numChars
            Dim yIncrement As Integer = (textUIHeight - (lineOffset * 4)) / numChars
            Dim ch As String = ""

            ' Diagonals skip the centering above, so the first character starts at the top left of
            ' RectInsideBorders. In the example above the characters sit at y offsets 0, 25, 50
            ' and 75.
            For i As Integer = 0 To numChars - 1
                ch = text.Chars(i).ToString
                drawParams.Graphics.DrawString(ch, textFont, textBrush, textXPos, textYPos, thisStringFormat)
                textXPos = textXPos + xIncrement
                textYPos = textYPos + yIncrement
            Next
        End If

        If Me.optDiagonal2.Checked Then
            ' Create the rising diagonal
            ' from the bottom left corner to 
            ' the upper right corner.
            '
            Dim lineOffset As Integer = 2
            Dim numChars As Integer = text.Length
            Dim xIncrement As Integer = (textUIWidth - (lineOffset * 4)) / numChars
            Dim yIncrement As Integer = (textUIHeight - (lineOffset * 4)) / numChars

            ' Start the y position at the bottom of the cell
            ' and adjust upwards as each letter is drawn
            '
            textYPos = drawParams.Element.RectInsideBorders.Bottom - yIncrement - (lineOffset * 2)

            Dim ch As String = ""

            ' The start is Bottom - yIncrement - 4, one step plus a margin above the bottom. With
            ' Bottom 108 and yIncrement 25 the characters go at y 79, 54, 29 and 4, moving up
            ' while x moves right.
            For i As Integer = 0 To numChars - 1
                ch = text.Chars(i).ToString
                drawParams.Graphics.DrawString(ch, textFont, textBrush, textXPos, textYPos, thisStringFormat)
                textXPos = textXPos + xIncrement
                textYPos = textYPos - yIncrement
            Next
        End If

        textBrush.Dispose()
        textFont.Dispose()
        thisStringFormat.Dispose()

        'Return false to let the control draw the rest of the element
        Return False
    End Function

    ''' --------------------------------------------------------------------------------------
    ''' In BeforeElementDraw the control is asking you to return the DrawPhases that you are
    ''' interested in having DrawElement called.  You can just return DrawPhase
    ''' values from GetPhasesToFilter and the control will only call DrawElement for
    ''' those phases.
    ''' </summary>
    ''' <param name="drawParams"></param>
    ''' <returns>In BeforeElementDraw the control is asking you to return the DrawPhases that you are
    ''' interested in having DrawElement called.  You can just return DrawPhase
    ''' values from GetPhasesToFilter and the control will only call DrawElement for
    ''' those phases. </returns>
    ''' --------------------------------------------------------------------------------------
    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter

        ' ------------------------------------------------------------------------------------------------------------------------------------
        ' UltraGrid - HeaderUIElements
        ' ------------------------------------------------------------------------------------------------------------------------------------

        If drawParams.Element.GetType Is GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement) Then

            ' Get a reference to the header UI element
            '
            Dim headerUIElement As Infragistics.Win.UltraWinGrid.HeaderUIElement = _
                CType(drawParams.Element, Infragistics.Win.UltraWinGrid.HeaderUIElement)

            ' Nothing here converts to the zero value of DrawPhase.
            If headerUIElement Is Nothing Then Return Nothing

            ' Get a reference to the ColumnHeader object to make sure this is a ColumnHeader
            ' so that we know the DrawPhase we are interested in.
            '
            Dim ch As Infragistics.Win.UltraWinGrid.ColumnHeader = _
                CType(headerUIElement.SelectableItem, Infragistics.Win.UltraWinGrid.ColumnHeader)

            If ch Is Nothing Then Return Nothing

            ' The header is filtered before its image background, and its caption text element
            ' before its foreground. The header
            ' draws the caption, and the text element's default drawing is cancelled in
            ' DrawElement.
            Return Infragistics.Win.DrawPhase.BeforeDrawImageBackground

            ' ----------------------------------------------------
            ' UltraGrid - ColumnHeader TextUIElements
            ' ----------------------------------------------------
        ElseIf drawParams.Element.GetType Is GetType(Infragistics.Win.TextUIElement) Then

            ' Only text inside headers is filtered, so cell text keeps its default drawing.
            If (drawParams.Element.Parent.GetType Is GetType(Infragistics.Win.UltraWinGrid.HeaderUIElement)) Then
                Return Infragistics.Win.DrawPhase.BeforeDrawForeground
            Else
                Return Nothing
            End If
        End If

        ' Every other element gets no DrawElement call.
        Return Infragistics.Win.DrawPhase.None
    End Function

    ''' --------------------------------------------------------------------------------------
    ''' Re-draws the grid with the orientation of column headers specified by the radio button clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub optHorizontal_CheckedChanged( _
	ByVal sender As System.Object, _
	ByVal e As System.EventArgs) _
	Handles optHorizontal.CheckedChanged

        ' All four options share Panel1, so a switch raises CheckedChanged on both the cleared
        ' option and the newly checked one, and each change refreshes the grid twice. The refresh
        ' is needed because the header drawing reads the options only when painting.
        Me.gridRotatedHeaders.Refresh()
    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Re-draws the grid with the orientation of column headers specified by the radio button clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub optVertical_CheckedChanged( _
	ByVal sender As System.Object, _
	ByVal e As System.EventArgs) _
	Handles optVertical.CheckedChanged

        ' Repaints the headers with the new orientation. See optHorizontal_CheckedChanged.
        Me.gridRotatedHeaders.Refresh()

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Re-draws the grid with the orientation of column headers specified by the radio button clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub optDiagonal1_CheckedChanged( _
	ByVal sender As System.Object, _
	ByVal e As System.EventArgs) _
	Handles optDiagonal1.CheckedChanged
        ' Repaints the headers with the new orientation. See optHorizontal_CheckedChanged.
        Me.gridRotatedHeaders.Refresh()

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Re-draws the grid with the orientation of column headers specified by the radio button clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub optDiagonal2_CheckedChanged( _
	ByVal sender As System.Object, _
	ByVal e As System.EventArgs) _
	Handles optDiagonal2.CheckedChanged

        ' Repaints the headers with the new orientation. See optHorizontal_CheckedChanged.
        Me.gridRotatedHeaders.Refresh()

    End Sub

    ''' --------------------------------------------------------------------------------------
    ''' Cancels the close event and hides the form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' --------------------------------------------------------------------------------------
    Private Sub frmRotatedText_Closing( _
	ByVal sender As Object, _
	ByVal e As System.ComponentModel.CancelEventArgs) _
	Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return

        ' Cancel the close event to prevent this from closing
        ' since we're going to use it again -- instead we will
        ' just hide the form and show it again when the user
        ' selects this sample again.
        '
        e.Cancel = True
        ' Together with the cancel, this keeps the instance alive so ShowMe can show it again.
        Me.Visible = False

    End Sub

End Class
End Namespace
