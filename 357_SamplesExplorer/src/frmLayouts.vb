' A sample form that shows two grids bound to the same invoice data, one styled with
' semi-transparent appearances and one left plain, and lets the user swap or reset their layouts.
' On the first Load the grids are bound, then InitializeForm styles gridOne and saves each grid's
' layout into its own memory stream. cmdReset later rewinds and reloads those streams. cmdSwap
' saves both current layouts to fresh streams and loads them crosswise. A checkbox turns a shared
' background picture and alpha blending on or off. A user close only hides the form, so the host
' can show it again through ShowMe.
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SamplesExplorer
Public Class frmLayouts
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

#Region " Private vars "

    ' memory objects used to store the fancy and base layouts 
    Private m_objFancyLayout As New System.IO.MemoryStream
    ''' <summary>
    ''' Both streams are written once in InitializeForm and read only by cmdReset_Click, which
    ''' rewinds them to 0 before each load, so the same snapshot can be re-read any number of times.
    ''' </summary>
    Private m_objPlainLayout As New System.IO.MemoryStream

    ' form loaded flag
    Private m_frmLoaded As Boolean = False

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " ISamplesBase implementation "

Public Sub HideMe() Implements ISamplesBase.HideMe
    Me.Hide()
End Sub

''' <summary>
''' An owner of Nothing leaves the current Owner unchanged.
''' </summary>
Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
    If Not owner Is Nothing Then
        Me.Owner = owner
    End If

    Me.Show()

    ' allow the user to close the form
    Me.CancelButton = btnTitle

    ' allow the user to maximize the form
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
Public ReadOnly Property PreviewPicture() As Image
Get
    ' Each read loads a new Image from disk, and the form keeps no reference to it; FromFile
    ' throws if the file is missing.
    Return Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\layouts.png")
End Get
End Property

Public ReadOnly Property SampleType() As Constants_SampleType
    Get
        Return Constants_SampleType.SampleType_Feature
    End Get
End Property

#End Region

#Region " chkEnableAlphaBlending_CheckedChanged event handler "

Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged

    ' The picture is loaded once per grid, so each grid holds its own Image instance, and the Else
    ' branch disposes each of them.
    If chkEnableAlphaBlending.Checked = True Then

        Dim strPicPath As String = clsSamplesPath.GraphicsPath
        With gridOne.DisplayLayout.Appearance

            .ImageBackground = Image.FromFile(strPicPath & "/Backgrounds/nasa_saturn_montage.jpg")
            .ImageBackgroundOrigin = ImageBackgroundOrigin.Container
            .ImageBackgroundStyle = ImageBackgroundStyle.Stretched
        End With

        With gridTwo.DisplayLayout.Appearance
            .ImageBackground = Image.FromFile(strPicPath & "/Backgrounds/nasa_saturn_montage.jpg")
            .ImageBackgroundOrigin = ImageBackgroundOrigin.Container
            .ImageBackgroundStyle = ImageBackgroundStyle.Stretched
        End With

        ' Standard mode lets the alpha levels set in InitializeForm (192 for rows and headers, 140
        ' for the add-new box) show the background through; only gridOne has those levels.
        gridOne.AlphaBlendMode = AlphaBlendMode.Standard
        gridTwo.AlphaBlendMode = AlphaBlendMode.Standard
    Else
        gridOne.AlphaBlendMode = AlphaBlendMode.Disabled
        Dim imgOne As Image = gridOne.DisplayLayout.Appearance.ImageBackground
        ' The grid's reference is cleared before the image is disposed, so the grid never keeps a
        ' disposed image.
        gridOne.DisplayLayout.Appearance.ImageBackground = Nothing
        If Not imgOne Is Nothing Then imgOne.Dispose()

        gridTwo.AlphaBlendMode = AlphaBlendMode.Disabled
        Dim imgTwo As Image = gridTwo.DisplayLayout.Appearance.ImageBackground
        gridTwo.DisplayLayout.Appearance.ImageBackground = Nothing
        ' The identity check stops a double Dispose if both grids ever hold the same instance.
        If Not imgTwo Is Nothing AndAlso Not imgTwo Is imgOne Then imgTwo.Dispose()
    End If
End Sub

#End Region

#Region " Form level event handlers "

Private Sub frmLayouts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The flag makes binding and the layout snapshots happen once, even if Load is raised again.
    If m_frmLoaded = False Then

        gridOne.AlphaBlendMode = AlphaBlendMode.Disabled
        gridTwo.AlphaBlendMode = AlphaBlendMode.Disabled

        ' bind both grids to the same datasource
        gridOne.DataSource = New InvoiceData("").Customers_Invoice_Detail
        ' Both grids use the same data object, so only their layouts differ.
        gridTwo.DataSource = gridOne.DataSource

        ' InitializeForm has to run after binding because it indexes Bands(1) and Bands(2), which
        ' come from the bound hierarchy. The layouts it saves then also carry the columns hidden
        ' in InitializeLayout.
        Me.InitializeForm()
        m_frmLoaded = True
    End If
End Sub

Private Sub frmLayouts_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    ' A minimized form has a tiny size, so the widths and heights below could go negative.
    If Me.WindowState = FormWindowState.Minimized Then Return

    ' get the bottom of the panel
    Dim intStart As Integer = Panel1.Height + 1

    With gridOne
        ' Width 800 with a 60-pixel panel gives intStart 61, width 800/2-30 = 370 and height
        ' 600-61-30 = 509 for a 600-high form. For width 801, 370.5 rounds to 370 because CInt
        ' rounds halves to even.
        .SetBounds(0, intStart, CInt((Me.Width / 2) - 30), Me.Height - intStart - 30)
    End With

    With gridTwo
        ' gridTwo is placed from gridOne's new width, so gridOne must be sized first: for width
        ' 800 it starts at x 372 and is 385 wide.
        .SetBounds(gridOne.Width + 2, intStart, CInt((Me.Width / 2) - 15), Me.Height - intStart - 30)
    End With
End Sub

#End Region

#Region " grid level event handlers "

''' <summary>
''' The band indices assume three levels: customers, invoices, then invoice details.
''' </summary>
Private Sub gridOne_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridOne.InitializeLayout
    With e.Layout
        ' turn off any unwanted columns
        .Bands(0).Columns.Item("CustomerID").Hidden = True

        .Bands(1).Columns.Item("CustomerID").Hidden = True
        .Bands(1).Columns.Item("InvoiceID").Hidden = True

        .Bands(2).Columns.Item("InvoiceID").Hidden = True
        .Bands(2).Columns.Item("DetailID").Hidden = True
        .Bands(2).Columns.Item("ProductID").Hidden = True
    End With
End Sub

''' <summary>
''' This mirrors gridOne_InitializeLayout, so the two grids show the same columns and differ only in
''' appearance.
''' </summary>
Private Sub gridTwo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridTwo.InitializeLayout
    With e.Layout
        ' turn off any unwanted columns
        .Bands(0).Columns.Item("CustomerID").Hidden = True

        .Bands(1).Columns.Item("CustomerID").Hidden = True
        .Bands(1).Columns.Item("InvoiceID").Hidden = True

        .Bands(2).Columns.Item("InvoiceID").Hidden = True
        .Bands(2).Columns.Item("DetailID").Hidden = True
        .Bands(2).Columns.Item("ProductID").Hidden = True
    End With
End Sub

''' <summary>
''' HasPrevSibling is false for the first row of each row collection in any band, so the first row
''' of each child list also expands when that list is created.
''' </summary>
Private Sub gridOne_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles gridOne.InitializeRow
    ' only the first customers reocrd will be expanded
    If Not e.Row.HasPrevSibling Then e.Row.Expanded = True
End Sub

Private Sub gridTwo_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles gridTwo.InitializeRow
    ' only the first customers reocrd will be expanded
    If Not e.Row.HasPrevSibling Then e.Row.Expanded = True
End Sub

#End Region

    ''' <summary>
    ''' Only gridOne is styled; gridTwo keeps its designer settings, and these become the fancy and
    ''' plain snapshots. The saves come last so the snapshots include every setting made here.
    ''' </summary>
    Private Sub InitializeForm()

        ' set theprimary grids row and col appearencs
        gridOne.DisplayLayout.Override.RowAppearance.AlphaLevel = 192
        ' UseAlphaLevel makes the AlphaLevel of 192 apply, which is about 75% opaque (192 of 255).
        gridOne.DisplayLayout.Override.RowAppearance.BackColorAlpha = Alpha.UseAlphaLevel

        gridOne.DisplayLayout.Override.HeaderAppearance.AlphaLevel = 192
        gridOne.DisplayLayout.Override.HeaderAppearance.BackColorAlpha = Alpha.UseAlphaLevel

        ' setup the add new box
        gridOne.DisplayLayout.AddNewBox.Hidden = False
        gridOne.DisplayLayout.AddNewBox.Appearance.ImageBackgroundAlpha = Alpha.UseAlphaLevel
        ' 140 of 255 is about 55% opaque, so the add-new box is more see-through than the rows.
        gridOne.DisplayLayout.AddNewBox.Appearance.AlphaLevel = 140
        gridOne.DisplayLayout.AddNewBox.Appearance.BackColor = Color.White
        gridOne.DisplayLayout.AddNewBox.Appearance.ForeColor = Color.Black

        ' setup the row - band connector line
        gridOne.DisplayLayout.Bands(0).AddButtonCaption = My.Resources.frmLayouts_Customers
        gridOne.DisplayLayout.Bands(1).AddButtonCaption = My.Resources.frmLayouts_Invoices
        gridOne.DisplayLayout.Bands(2).AddButtonCaption = My.Resources.frmLayouts_InvoiceDetails
        gridOne.DisplayLayout.Override.CellPadding = 4
        gridOne.DisplayLayout.Override.CellSpacing = 4
        gridOne.DisplayLayout.RowConnectorStyle = UltraWinGrid.RowConnectorStyle.Raised
        Dim strPicPath As String = clsSamplesPath.GraphicsPath
        gridOne.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText
        gridOne.DisplayLayout.Override.RowSizing = RowSizing.Fixed

        ' save both layouts to the respective memory streams
        gridOne.DisplayLayout.Save(m_objFancyLayout)
        gridTwo.DisplayLayout.Save(m_objPlainLayout)

    End Sub

#Region " cmdSwap_Click and cmdReset_Click event handlers "

    ''' <summary>
    ''' Both layouts are captured before either is loaded. Loading gridTwo first would otherwise
    ''' overwrite the layout that gridOne receives. The streams are new on each click, so a second
    ''' swap restores the first arrangement.
    ''' </summary>
    Private Sub cmdSwap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSwap.Click

        ' create bew memory streams
        Dim stmGrid1Layout As New System.IO.MemoryStream
        Dim stmGrid2Layout As New System.IO.MemoryStream

        ' save each grid's layout seperately
        gridOne.DisplayLayout.Save(stmGrid1Layout, PropertyCategories.[All])
        gridTwo.DisplayLayout.Save(stmGrid2Layout, PropertyCategories.[All])

        ' reset each memory stream position
        stmGrid1Layout.Position = 0
        ' Save leaves each stream positioned at its end, and Load reads from the current position,
        ' so both must be rewound.
        stmGrid2Layout.Position = 0

        ' now apply the saved layout to each grid
        gridTwo.DisplayLayout.Load(stmGrid1Layout, PropertyCategories.[All])
        gridOne.DisplayLayout.Load(stmGrid2Layout, PropertyCategories.[All])

    End Sub

    ''' <summary>
    ''' This restores the snapshots taken at first load, whatever swaps or edits to the layouts came
    ''' since.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReset.Click

        ' reset each memory stream position
        m_objFancyLayout.Position = 0
        m_objPlainLayout.Position = 0

        ' now reset both grids to their original layouts
        gridOne.DisplayLayout.Load(m_objFancyLayout, PropertyCategories.[All])
        gridTwo.DisplayLayout.Load(m_objPlainLayout, PropertyCategories.[All])

    End Sub

#End Region

Private Sub frmLayouts_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    ' Only a user-initiated close becomes a hide; for any other close reason the form closes
    ' normally. If the event args are not FormClosingEventArgs, the close is always cancelled.
    If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
    ' cancel the close since we are just hiding the form
    e.Cancel = True

    ' hide the form instead
    Me.HideMe()
End Sub

End Class
End Namespace
