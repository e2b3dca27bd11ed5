' A grid of traveler records lets the user type letters to jump to a row by last name, in one of
' two modes. In first-letter mode each A–Z keystroke moves at once to the next row whose last name
' starts with that letter, or else to the first such row from the top. In word mode, keystrokes
' build up in m_strSearchString, and the next tick of Timer1 runs a prefix search and clears the
' buffer. Navigation keys and mode switches clear the buffer. The form can also show a tiled
' background through partly transparent cells, and it hides rather than closes when the user
' closes it.
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmExtendedMatching
    Implements ISamplesBase

#Region "ISamplesBase Members"

    ''' <summary>
    ''' The search buffer, shared by the key handler, the timer and the row searches. In
    ''' first-letter mode it holds one character; in word mode it holds the upper-cased letters
    ''' typed since the last search.
    ''' </summary>
    Private m_strSearchString As String = ""

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The owner is set only when one is given. Escape clicks btnTitle because it is the cancel
    ''' button.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        Me.Show()
        Me.CancelButton = btnTitle
        Me.MaximizeBox = True
    End Sub

    ReadOnly Property Description() As String
        Get
            Return lblDescription.Text
        End Get
    End Property

    ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Const strPicture = "\Previews\grid.png"
            ' Each read loads a new Image from disk.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & strPicture)
        End Get
    End Property

    ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Extensibility
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The timer starts off. Its 750 ms interval is how long word mode waits before searching. The
    ''' grid gets 5000 generated traveler rows.
    ''' </summary>
    Private Sub frmExtendedMatching_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = False
        Timer1.Interval = 750
        optFirstLetter.Checked = True
        gridSearch.Text = ""

        Dim s As New SpaceFlightsData("")
        ' Populate the data source with traveler data.
        gridSearch.DataSource = s.GetTravelers(5000, True)

        gridSearch.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

    End Sub

    ''' <summary>
    ''' Turning this on loads the background from file and switches the grid to CopyWithAlpha.
    ''' Turning it off disables blending, detaches the image, and only then disposes it, so the grid
    ''' is never left holding a disposed image.
    ''' </summary>
    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged

        If Me.chkEnableAlphaBlending.Checked = True Then
            Const strPicture As String = "/Backgrounds/nasa_saturn_montage.jpg"

            With Me.gridSearch.DisplayLayout.Appearance
                .ImageBackground = Image.FromFile(clsSamplesPath.GraphicsPath & strPicture)
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.PaddingRectFromBorders
                .ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled
            End With
            gridSearch.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.CopyWithAlpha
        Else
            gridSearch.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            Dim oldImage As Image = gridSearch.DisplayLayout.Appearance.ImageBackground
            gridSearch.DisplayLayout.Appearance.ImageBackground = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Rows stay opaque while cells and headers get transparent backgrounds at alpha 192. This is
    ''' what lets the background image show through when blending is on. Alternate rows reuse the
    ''' same row appearance, so no banding hides the image.
    ''' </summary>
    Private Sub gridSearch_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridSearch.InitializeLayout

        gridSearch.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        With e.Layout.Override
            .RowAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
            .RowAlternateAppearance = .RowAppearance
            .CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
            .CellAppearance.AlphaLevel = 192
            .HeaderAppearance.AlphaLevel = 192
            .HeaderAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
            .CellClickAction = CellClickAction.EditAndSelectText
        End With

        gridSearch.DisplayLayout.Bands(0).Columns("LastName").Header.VisiblePosition = 0
        gridSearch.DisplayLayout.Bands(0).Columns("Address").Width = 200

    End Sub

    Private Sub frmExtendedMatching_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' The grid fills the form below Panel1 with a 30-pixel margin on the right and bottom.
        ' Nothing is resized while the form is minimized.
        gridSearch.SetBounds(0, Me.Panel1.Height + 1, Me.Width - 30, Me.Height - (Me.Panel1.Height + 1) - 30)
    End Sub

    Private Sub gridSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridSearch.KeyDown

        ' Arrow keys, Tab and Escape stop any pending word search and empty the buffer, so the
        ' next letter starts a new search.
        If e.KeyValue = Keys.Right Or e.KeyValue = Keys.Left Or e.KeyValue = Keys.Up Or _
            e.KeyValue = Keys.Down Or e.KeyValue = Keys.Tab Or e.KeyValue = Keys.Escape Then

            Timer1.Enabled = False
            m_strSearchString = ""
        Else
            ' Ctrl combinations are ignored, so shortcuts don't feed the search.
            If e.Control = True Then
                ' Do nothing
            ElseIf e.KeyValue >= Keys.A And e.KeyValue <= Keys.Z Then

                If optMatchWord.Checked = True Then
                    m_strSearchString = m_strSearchString & Chr(e.KeyValue).ToString
                    m_strSearchString = m_strSearchString.ToUpper
                    Timer1.Enabled = True
                Else
                    ' First-letter mode replaces the buffer and searches right away, without the
                    ' timer.
                    m_strSearchString = Chr(e.KeyValue).ToString
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    LocateRow()
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' With no active row, the first row is made active so the sibling walk has a start.
    ''' First-letter mode checks only the row right after the active one. For example, if the active
    ''' row is Smith and the next is Snow, pressing S moves to Snow; if the next is Taylor,
    ''' GetRowByLetter restarts from the top. The comparison is case-sensitive against the raw cell
    ''' text.
    ''' </summary>
    Private Sub LocateRow()
        If gridSearch.ActiveRow Is Nothing Then
            gridSearch.ActiveRow = gridSearch.GetRow(ChildRow.First)
        End If

        If optFirstLetter.Checked Then
            Dim row As UltraGridRow = gridSearch.ActiveRow
            row = row.GetSibling(SiblingRow.Next)
            If row IsNot Nothing Then
                Dim strRow As String = CStr(row.Cells("LastName").GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw))

                If strRow.Substring(0, 1) = m_strSearchString.Substring(0, 1) Then
                    gridSearch.ActiveRow = row
                    row.Selected = True
                Else
                    GetRowByLetter(m_strSearchString.Substring(0, 1))
                End If
            Else
                GetRowByLetter(m_strSearchString.Substring(0, 1))
            End If

        Else
            FindRow()
        End If
    End Sub

    ''' <summary>
    ''' Scans from the first row and selects the first last name whose first character equals the
    ''' buffer's. If no row matches, the active row is left as it was.
    ''' </summary>
    Private Sub GetRowByLetter(ByVal strLetter As String)
        Dim row As UltraGridRow = gridSearch.GetRow(ChildRow.First)

        While Not row Is Nothing
            Dim strRow As String = CStr(row.Cells("LastName").GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw))
            If strRow.Substring(0, 1) = m_strSearchString.Substring(0, 1) Then
                gridSearch.ActiveRow = row
                row.Selected = True
                Exit Sub
            End If
            row = row.GetSibling(SiblingRow.Next)
        End While

    End Sub

    ''' <summary>
    ''' Makes at most two passes. The first runs from the row after the active one to the end; if
    ''' nothing matches, bAlreadyChecked sends a second pass from the top, and a second miss exits.
    ''' Each name is upper-cased and compared over the shorter of the two lengths. With buffer
    ''' "SMI", "SMITH" compares "SMI" and matches; "SM" compares "SM" with "SM" and also matches.
    ''' </summary>
    Private Sub FindRow()

        Dim bAlreadyChecked As Boolean = False

ContinueSearch:
        Dim row As UltraGridRow

        If bAlreadyChecked = True Then
            row = gridSearch.GetRow(ChildRow.First)
        Else
            row = gridSearch.ActiveRow
            row = row.GetSibling(SiblingRow.Next)
        End If

        While Not row Is Nothing

            Dim strFullCompany As String = CStr(row.Cells("LastName").GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw))
            strFullCompany = strFullCompany.ToUpper

            Dim intLowest As Integer = _
                System.Math.Min(m_strSearchString.Length, strFullCompany.Length)

            If strFullCompany.Substring(0, intLowest) = _
                m_strSearchString.Substring(0, intLowest) Then
                gridSearch.ActiveRow = row
                row.Selected = True
                Exit While
            End If
            row = row.GetSibling(SiblingRow.Next)
        End While

        If row Is Nothing Then
            If bAlreadyChecked = True Then
                Exit Sub
            Else
                bAlreadyChecked = True
                GoTo ContinueSearch
            End If
        End If

    End Sub

    Private Sub optFirstLetter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFirstLetter.CheckedChanged
        ' Switching mode clears the buffer so letters typed under one mode are not carried into
        ' the other.
        m_strSearchString = ""
    End Sub

    Private Sub optMatchWord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMatchWord.CheckedChanged
        m_strSearchString = ""
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so a burst of typing gives one search. The buffer is cleared
        ' afterwards so the next word starts empty.
        Timer1.Enabled = False

        If Not m_strSearchString = "" Then
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            LocateRow()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            m_strSearchString = ""
        End If
    End Sub

    Private Sub frmExtendedMatching_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only a close started by the user is cancelled and turned into hiding the form. Other
        ' close reasons let the form close.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
    End Sub

End Class
End Namespace
