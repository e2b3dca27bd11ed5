' Loads ten traveler rows into a grid, draws its cells and headers semi-transparent over a
' stretched background picture, and paints a spaceship bitmap centred on the mouse pointer. The
' form makes itself the grid's draw filter, which asks to be called after each row/column region
' intersection element draws, and then draws the bitmap. Each mouse move refreshes the grid, so
' the bitmap follows the pointer. The track bar sets the cell and header alpha level, and a check
' box hides the system cursor while it is over the grid. Two control subclasses catch a key-down
' and move the parent form's edit grid to the next or previous cell.
Option Strict On
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmCustomDrawing
    Inherits System.Windows.Forms.Form
    Implements IUIElementDrawFilter, ISamplesBase

    ''' <summary>
    ''' Loaded once in the Load handler with white made transparent; DrawElement reads it on every
    ''' filtered paint.
    ''' </summary>
    Dim m_image As Bitmap

#Region "Form Variables"


#End Region

#Region "Form Load/Unload Code"

    Private Sub frmCustomDrawing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        gridCustomDrawing.Text = ""

        gridCustomDrawing.DataSource = New SpaceFlightsData("").GetTravelers(10, True)
        gridCustomDrawing.AlphaBlendMode = AlphaBlendMode.Enabled

        Dim path As String = clsSamplesPath.GraphicsPath
        Me.m_image = CType(Image.FromFile(path & "/Pictures/spaceship.bmp"), Bitmap)
        Me.m_image.MakeTransparent(Color.White)

        ' Set only after m_image is loaded, because DrawElement dereferences the bitmap on the
        ' first filtered paint.
        Me.gridCustomDrawing.DrawFilter = Me

        ' The range 1 to 255 always fits the Short that the Scroll handler converts to, and the
        ' start value 192 matches the alpha level set in InitializeLayout.
        TrackBar1.Minimum = 1
        TrackBar1.Maximum = 255
        TrackBar1.Value = 192
        TrackBar1.TickFrequency = 5
    End Sub

#End Region

#Region "Form Designer Generated Code"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If


        ' Pressing Escape clicks btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True

        ' Modal, so this call returns only when the form is closed or hidden.
        Me.ShowDialog()

    End Sub

#End Region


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

    Public ReadOnly Property PreviewPicture() As Image
        Get
            Dim path As String = clsSamplesPath.GraphicsPath
            Dim fileName As String = "\Previews\customdrawing.png"
            ' Each read opens the file again and returns a new Image.
            Return Image.FromFile(path & fileName)
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Private Sub gridCustomDrawing_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridCustomDrawing.InitializeLayout
        With e.Layout.Override
            ' Rows draw with their alpha level, and alternate rows share the same appearance
            ' object, so both look alike.
            .RowAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            .RowAlternateAppearance = .RowAppearance
            ' Cells and headers drop their back colour and draw content at alpha 192 of 255,
            ' letting the background image show through.
            .CellAppearance.BackColorAlpha = Alpha.Transparent
            .CellAppearance.AlphaLevel = 192
            .HeaderAppearance.AlphaLevel = 192
            .HeaderAppearance.BackColorAlpha = Alpha.Transparent

            .RowSpacingAfter = 20
            .DefaultRowHeight = 40
        End With

        e.Layout.Bands(0).Indentation = 20

        e.Layout.RowConnectorStyle = RowConnectorStyle.None

        Dim path As String = clsSamplesPath.GraphicsPath
        ' Set on the grid's own layout, stretched across the whole control area rather than per
        ' row.
        With Me.gridCustomDrawing.DisplayLayout.Appearance
            .ImageBackground = Image.FromFile(path & "/Backgrounds/nasa_tritan_neptune_720.jpg")
            .ImageBackgroundOrigin = ImageBackgroundOrigin.Control
            .ImageBackgroundStyle = ImageBackgroundStyle.Stretched
        End With

    End Sub

    ''' <summary>
    ''' The pointer is converted from screen to grid coordinates and shifted by half the bitmap
    ''' size. For example, a 32 by 24 bitmap with the pointer at client point (100, 50) is drawn
    ''' with its top-left corner at (84, 38).
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement

        ' Get the pointer and center it to the bitmap
        Dim pt As System.Drawing.Point = Cursor.Position
        pt = Me.gridCustomDrawing.PointToClient(pt)
        pt.X = CInt(pt.X - Me.m_image.Width / 2)
        pt.Y = CInt(pt.Y - Me.m_image.Height / 2)

        ' Draw the bitmap
        drawParams.Graphics.DrawImage(Me.m_image, pt)

    End Function

    ''' <summary>
    ''' Lets the drawing framework know which phases we want to be notified of in the DrawElement method.
    ''' Note that the phase(s) we want to be notified of might differ depending on the kind of UIElement
    ''' being drawn (which is available in the drawParms reference parameter).
    ''' </summary>
    ''' <param name="drawParams"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        ' An exact type match, so subclasses of this element are not filtered; every other element
        ' gets DrawPhase.None and draws normally.
        If drawParams.Element.GetType Is GetType(UltraWinGrid.RowColRegionIntersectionUIElement) Then
            Return DrawPhase.AfterDrawElement
        End If

        Return DrawPhase.None
    End Function

    Private Sub gridCustomDrawing_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridCustomDrawing.MouseMove
        ' A full repaint re-runs the draw filter, so the bitmap is redrawn at the new pointer
        ' position.
        gridCustomDrawing.Refresh()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        With Me.gridCustomDrawing.DisplayLayout.Override
            ' Changing the override at runtime updates every cell and header at once.
            .CellAppearance.AlphaLevel = CShort(TrackBar1.Value)
            .HeaderAppearance.AlphaLevel = CShort(TrackBar1.Value)
        End With
    End Sub


    Private Sub gridCustomDrawing_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridCustomDrawing.MouseEnter
        If chkHideCursor.Checked Then
            Cursor.Hide()
        End If

    End Sub

    Private Sub gridCustomDrawing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridCustomDrawing.MouseLeave
        If chkHideCursor.Checked Then
            Cursor.Show()
        End If
    End Sub

End Class


''' <summary>
''' Combo box for the custom edit grid that turns one key press into grid cell navigation.
''' </summary>
Friend Class extendedComboBox
    Inherits System.Windows.Forms.ComboBox

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        Const WM_KEYDOWN As Integer = 256
        Const VK_ENTER As Integer = 9


        ' Only a key-down whose key code equals VK_ENTER is handled; returning True marks the
        ' message as consumed, so the combo box never sees it.
        If (msg.Msg = WM_KEYDOWN) And (msg.WParam.ToInt32() = VK_ENTER) Then


            ' The cast needs the parent to be a frmCustomEdit; any other parent throws
            ' InvalidCastException here.
            Dim grid As UltraWinGrid.UltraGrid = CType(Me.Parent, frmCustomEdit).gridCustomEdit
            grid.Focus()
            ' With Shift held, the grid moves back one cell; otherwise it moves forward.
            If (Control.ModifierKeys And Keys.Shift) <> 0 Then
                grid.PerformAction(UltraWinGrid.UltraGridAction.PrevCellByTab)
            Else
                grid.PerformAction(UltraWinGrid.UltraGridAction.NextCellByTab)

            End If

            Return True
        Else
            Return False
        End If

    End Function

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

''' <summary>
''' Date picker counterpart of extendedComboBox, with the same key handling and the same rule that
''' its parent must be a frmCustomEdit.
''' </summary>
Friend Class extendedDateTimePicker
    Inherits System.Windows.Forms.DateTimePicker

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        Const WM_KEYDOWN As Integer = 256
        Const VK_ENTER As Integer = 9


        ' Returning True consumes the key, so the picker does not act on it; all other messages
        ' return False and go through normal handling.
        If (msg.Msg = WM_KEYDOWN) And (msg.WParam.ToInt32() = VK_ENTER) Then


            Dim grid As UltraWinGrid.UltraGrid = CType(Me.Parent, frmCustomEdit).gridCustomEdit
            grid.Focus()
            If (Control.ModifierKeys And Keys.Shift) <> 0 Then
                grid.PerformAction(UltraWinGrid.UltraGridAction.PrevCellByTab)
            Else
                grid.PerformAction(UltraWinGrid.UltraGridAction.NextCellByTab)

            End If

            Return True
        Else
            Return False
        End If

    End Function

End Class
End Namespace
