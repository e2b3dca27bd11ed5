' Shows a grid of 500 traveler rows and lets the user search it and sort it from a column-header
' context menu. Right-clicking a header stores the column in m_oColumn and opens mnuContext. Find
' opens a reused frmSearchInfo for that column's key. Search walks the top-level rows in the
' direction set in the shared m_searchInfo. MatchText and Match test each row, and on a hit Search
' activates the row and enters edit mode in the matched cell. Closing the form by the user hides
' it, so ShowMe can show the same instance again.
Imports System.ComponentModel
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace SamplesExplorer
Public Class frmTextSearch
    Implements ISamplesBase

    Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Hide()
    End Sub

    ''' <summary>
    ''' The owner is only replaced when one is passed. CancelButton is set to btnTitle, so pressing
    ''' Escape acts like clicking the title button.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        If (owner IsNot Nothing) Then
            Me.Owner = owner
        End If

        Show()
        Me.CancelButton = btnTitle
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    ''' <summary>
    ''' Each read loads a new image from disk under the samples graphics path rather than returning
    ''' a cached one.
    ''' </summary>
    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim path As String = clsSamplesPath.GraphicsPath & "\Previews\grid.png"
            Return Bitmap.FromFile(path)
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Extensibility
        End Get
    End Property


    ''' <summary>
    ''' Checking the box loads a fresh background image, stretched over the whole control, and turns
    ''' on standard alpha blending. Unchecking turns blending off and detaches the image before
    ''' disposing it, so the grid keeps no reference to a disposed image. Each check loads a new
    ''' copy, and each uncheck frees the copy in use.
    ''' </summary>
    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged
        If chkEnableAlphaBlending.Checked Then
            Dim sPath As String = clsSamplesPath.GraphicsPath
            With Me.gridSearch.DisplayLayout.Appearance
                .ImageBackground = Image.FromFile(sPath + "\Backgrounds\nasa_saturn_montage.jpg")
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Control
                .ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
            End With
            Me.gridSearch.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard
        Else
            Me.gridSearch.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            Dim oldImage As Image = Me.gridSearch.DisplayLayout.Appearance.ImageBackground
            Me.gridSearch.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Blending starts disabled, the same state the unchecked branch of
    ''' chkEnableAlphaBlending_CheckedChanged sets.
    ''' </summary>
    Private Sub frmTextSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.gridSearch.Text = ""
        Me.gridSearch.AlphaBlendMode = AlphaBlendMode.Disabled
		gridSearch.DataSource = New SpaceFlightsData("").GetTravelers(500, False)
    End Sub

    ''' <summary>
    ''' Sizing is skipped while minimized. Otherwise the grid starts one pixel below Panel1 and
    ''' leaves a 30-pixel margin on the right and bottom. Example: an 800x600 form with a 99-pixel
    ''' panel gives nYPos 100 and bounds (0, 100, 770, 470).
    ''' </summary>
    Private Sub frmTextSearch_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If (Me.WindowState = FormWindowState.Minimized) Then
            Exit Sub
        End If

        Dim nYPos As Integer = Panel1.Height + 1
        Me.gridSearch.SetBounds(0, nYPos, Me.Width - 30, Me.Height - nYPos - 30)
    End Sub

    ''' <summary>
    ''' Settings read by Search, MatchText and Match. When lookIn names a column of band 0, only
    ''' that column is searched; otherwise every band-0 column is tried. The defaults are an empty
    ''' string, direction All, whole-field comparison and case-insensitive matching.
    ''' </summary>
    Public Class clsSearchInfo

        Public searchString As String = ""
        Public lookIn As String

        Public searchDirection As SearchDirectionEnum = SearchDirectionEnum.All
        Public searchContent As SearchContentEnum = SearchContentEnum.WholeField
        Public matchCase As Boolean = False
    End Class


    Public Enum SearchDirectionEnum
        Down
        Up
        All
    End Enum
    Public Enum SearchContentEnum
        AnyPartOfField
        WholeField
        StartOfField
    End Enum

    ''' <summary>
    ''' A single instance lives for the life of the form. SearchInfo returns this same object, so
    ''' changes made through it apply to the next Search.
    ''' </summary>
    Dim m_searchInfo As clsSearchInfo = New clsSearchInfo
    Public ReadOnly Property SearchInfo() As clsSearchInfo
        Get
            Return m_searchInfo
        End Get
    End Property


    ''' <summary>
    ''' The start row is the active row, or the first row when none is active. Only siblings of that
    ''' row are visited, so child bands are never searched. Each hit activates the row and, using
    ''' the column MatchText just stored in m_oColumn, makes that cell active and enters edit mode.
    ''' </summary>
    Public Sub Search()

        Dim oRow As UltraGridRow = gridSearch.ActiveRow
        If oRow Is Nothing Then oRow = gridSearch.GetRow(ChildRow.First)

        If m_searchInfo.searchDirection = SearchDirectionEnum.Down Then
            ' Only with no active row is the first row itself tested before walking down. When a
            ' row is active, the walk starts below it, so the active row is not re-tested.
            If gridSearch.ActiveRow Is Nothing AndAlso MatchText(oRow) Then
                gridSearch.ActiveRow = oRow
                If Not (m_oColumn Is Nothing) Then
                    gridSearch.ActiveCell = oRow.Cells(m_oColumn.Key)
                    gridSearch.PerformAction(UltraGridAction.EnterEditMode, False, False)
                End If
                Exit Sub
            End If
			' The loop advances before testing. When GetSibling runs past the last row it returns
			' Nothing, MatchText returns False for it, and the loop condition then ends the walk.
			While Not oRow Is Nothing
                oRow = oRow.GetSibling(SiblingRow.Next)
                If (MatchText(oRow)) Then
                    gridSearch.ActiveRow = oRow
                    If Not (m_oColumn Is Nothing) Then
                        gridSearch.ActiveCell = oRow.Cells(m_oColumn.Key)
                        gridSearch.PerformAction(UltraGridAction.EnterEditMode, False, False)
                    End If
                    Exit Sub
                End If
            End While
        ElseIf m_searchInfo.searchDirection = SearchDirectionEnum.Up Then
            ' Walking up also starts at the row before the start row. With no active row the start
            ' is the first row, which has no previous sibling, so nothing is tested.
            While Not oRow Is Nothing
                oRow = oRow.GetSibling(SiblingRow.Previous)
                If (MatchText(oRow)) Then
                    gridSearch.ActiveRow = oRow
                    If Not (m_oColumn Is Nothing) Then
                        gridSearch.ActiveCell = oRow.Cells(m_oColumn.Key)
                        gridSearch.PerformAction(UltraGridAction.EnterEditMode, False, False)
                    End If
                    Exit Sub
                End If
            End While

        ElseIf m_searchInfo.searchDirection = SearchDirectionEnum.All Then

            'start by enumerating from the current row down to the last row
            While Not oRow Is Nothing
                oRow = oRow.GetSibling(SiblingRow.Next)
                If (MatchText(oRow)) Then
                    gridSearch.ActiveRow = oRow
                    If Not (m_oColumn Is Nothing) Then
                        gridSearch.ActiveCell = oRow.Cells(m_oColumn.Key)
                        gridSearch.PerformAction(UltraGridAction.EnterEditMode, False, False)
                    End If
                    Exit Sub
                End If
            End While

            'if we couldn't find anything below the current row, start from the beginning 
            oRow = gridSearch.GetRow(ChildRow.First)
            ' The wrap-around pass covers every row from the top, including the active row and
            ' those already checked. Example: if only the active row matches, the first pass finds
            ' nothing and this pass selects it again.
            While Not oRow Is Nothing
                If (MatchText(oRow)) Then
                    gridSearch.ActiveRow = oRow
                    If Not (m_oColumn Is Nothing) Then
                        gridSearch.ActiveCell = oRow.Cells(m_oColumn.Key)
                        gridSearch.PerformAction(UltraGridAction.EnterEditMode, False, False)
                    End If
                    Exit Sub
                End If
                oRow = oRow.GetSibling(SiblingRow.Next)

            End While

        End If
		' Reached only when no branch found a match. The search string is placed between two
		' resource texts.
		System.Windows.Forms.MessageBox.Show((My.Resources.frmTextSearch_NotFoundText1 + m_searchInfo.searchString) + My.Resources.frmTextSearch_NotFoundText2, "Infragistics UltraGrid", _
		   System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.None)
	End Sub

    ''' <summary>
    ''' Returning False for Nothing lets the walk loops in Search pass the row after the last
    ''' sibling straight in. When all fields are searched, columns are tried in enumerator order and
    ''' the first match wins. Cells whose value is Nothing are skipped. On a match the column is
    ''' stored in m_oColumn, which overwrites the header column chosen by right-click.
    ''' </summary>
    Private Function MatchText(ByVal oRow As UltraGridRow) As Boolean
        If oRow Is Nothing Then
            Return False
        End If

        Dim sFieldName As String
        Dim sMatchText As String = ""
        Dim oColumn As UltraGridColumn
        sFieldName = m_searchInfo.lookIn
        Dim bAllFields As Boolean = True
        If gridSearch.DisplayLayout.Bands(0).Columns.Exists(sFieldName) Then
            bAllFields = False
        End If

        If bAllFields Then
            Dim columnEnumerator As ColumnEnumerator = gridSearch.DisplayLayout.Bands(0).Columns.GetEnumerator()
            While (columnEnumerator.MoveNext())
                oColumn = columnEnumerator.Current()
                If Not (oRow.Cells(oColumn.Key).Value Is Nothing) Then
                    If (Match(m_searchInfo.searchString, CType(oRow.Cells(oColumn.Key).Value, String))) Then
                        m_oColumn = oColumn
                        Return True
                    End If
                End If
            End While
        Else
            oColumn = gridSearch.DisplayLayout.Bands(0).Columns(sFieldName)
            If Not (oRow.Cells(oColumn.Key).Value Is Nothing) Then
                If (Match(m_searchInfo.searchString, CType(oRow.Cells(oColumn.Key).Value, String))) Then
                    m_oColumn = oColumn
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' When case is ignored, both strings are upper-cased first. AnyPartOfField slides a window of
    ''' the search length along the cell. For "SAT" in "SATURN" the indexes run 0 to 3 and match at
    ''' 0. An empty search string matches any cell in this mode, because a zero-length substring
    ''' equals it. StartOfField compares the cell's prefix, unless the search is at least as long as
    ''' the cell, when only exact equality counts.
    ''' </summary>
    Private Function Match(ByVal userString As String, ByVal cellValue As String) As Boolean

        If Not (m_searchInfo.matchCase) Then
            userString = userString.ToUpper()
            cellValue = cellValue.ToUpper()
        End If

        If m_searchInfo.searchContent = SearchContentEnum.AnyPartOfField Then

            If userString.Length > cellValue.Length Then
                Return False
            End If

            If userString.Length = cellValue.Length Then
                If userString = cellValue Then
                    Return True
                Else
                    Return False
                End If
            End If

            For nIndex As Integer = 0 To cellValue.Length - userString.Length - 0
                If userString = cellValue.Substring(nIndex, userString.Length) Then
                    Return True
                End If
            Next

            Return False

        Else
            If m_searchInfo.searchContent = SearchContentEnum.WholeField Then

                Return (userString = cellValue)

            ElseIf m_searchInfo.searchContent = SearchContentEnum.StartOfField Then
                If userString.Length >= cellValue.Length Then
                    If userString = cellValue Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    If cellValue.Substring(0, userString.Length) = userString Then
                        Return True
                    Else
                        Return False
                    End If
                End If

            End If

        End If
    End Function
    ''' <summary>
    ''' Transparent rows let the grid background show through. Assigning RowAppearance to
    ''' RowAlternateAppearance makes alternate rows share the same appearance object. Cells, headers
    ''' and row previews get opaque backgrounds at AlphaLevel 192, which only takes effect while
    ''' AlphaBlendMode is enabled.
    ''' </summary>
    Private Sub gridSearch_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridSearch.InitializeLayout
        With e.Layout.Override
            .RowAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
            .RowAlternateAppearance = .RowAppearance
            .RowPreviewAppearance.AlphaLevel = CType(192, Short)
            .RowPreviewAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
            .RowPreviewAppearance.BackColor = System.Drawing.SystemColors.Window
            .RowPreviewAppearance.ForeColor = System.Drawing.SystemColors.WindowText
            .CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
            .CellAppearance.AlphaLevel = CType(192, Short)
            .HeaderAppearance.AlphaLevel = CType(192, Short)
            .HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
            .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        End With
    End Sub

    ''' <summary>
    ''' A right-click is hit-tested and then climbs to an enclosing header element. The exact type
    ''' comparison rejects types derived from HeaderUIElement. m_oColumn is cleared before the
    ''' header's column is stored, so the menu always targets the header just clicked. Remove Sort
    ''' is enabled only if that column is already in the band's sort list.
    ''' </summary>
    Private Sub gridSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridSearch.MouseDown

        If e.Button = MouseButtons.Right Then
            Dim oRovingPoint As New Point(e.X, e.Y)
            Dim oRovingElement As UIElement

            oRovingElement = gridSearch.DisplayLayout.UIElement.ElementFromPoint(oRovingPoint)
            If oRovingElement Is Nothing Then
                Return
            End If

            oRovingElement = oRovingElement.GetAncestor(GetType(HeaderUIElement))
            If oRovingElement Is Nothing Then
                Return
            End If

            If Not oRovingElement.GetType() Is GetType(HeaderUIElement) Then
                Return
            End If

            Dim oHeaderUIElement As HeaderUIElement = CType(oRovingElement, HeaderUIElement)

            Dim oColumnHeader As Infragistics.Win.UltraWinGrid.ColumnHeader = Nothing
            m_oColumn = Nothing

            oColumnHeader = CType(oHeaderUIElement.SelectableItem, Infragistics.Win.UltraWinGrid.ColumnHeader)

            m_oColumn = oColumnHeader.Column

            If m_oColumn Is Nothing Then
                Return
            End If

            mnuRemoveSort.Enabled = m_oColumn.Band.SortedColumns.Contains(m_oColumn)

            'Display the context menu in response to this right click event.
            mnuContext.Show(gridSearch, oRovingPoint)
        End If


    End Sub
    ''' <summary>
    ''' This field is shared by two paths. The header right-click sets it as the target of the menu
    ''' commands, and MatchText sets it to the column of the last match for Search.
    ''' </summary>
    Dim m_oColumn As UltraGridColumn = Nothing
	''' <summary>
	''' Created on the first Find and then reused, so its state carries over between finds.
	''' </summary>
	Dim m_searchForm As frmSearchInfo = Nothing
    Private Sub mnuFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFind.Click
        If m_oColumn Is Nothing Then
            Return
        End If
        If m_searchForm Is Nothing Then
            m_searchForm = New frmSearchInfo
        End If
        m_searchForm.ShowMe(Me, m_oColumn.Key)

    End Sub

    ''' <summary>
    ''' The second argument of SortedColumns.Add is the descending flag, so False gives an ascending
    ''' sort.
    ''' </summary>
    Private Sub mnuSortAsc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSortAsc.Click
        gridSearch.DisplayLayout.Bands(0).SortedColumns.Add(m_oColumn, False)
    End Sub

    Private Sub mnuSortDesc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSortDesc.Click
        gridSearch.DisplayLayout.Bands(0).SortedColumns.Add(m_oColumn, True)
    End Sub

    Private Sub mnuRemoveSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveSort.Click
        If m_oColumn Is Nothing = False Then
            m_oColumn.Band.SortedColumns.Remove(m_oColumn)
        End If
    End Sub

    ''' <summary>
    ''' Closing is declared with CancelEventArgs, hence the TypeOf check before reading CloseReason.
    ''' Closes that the user did not start proceed normally. A user close is cancelled and the form
    ''' hidden, so the same instance can be shown again.
    ''' </summary>
    Private Sub frmTextSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Visible = False
    End Sub
End Class
End Namespace
