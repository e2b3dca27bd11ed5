Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinTabbedMdi


Namespace SamplesExplorer
Public Class frmValueLists
    Implements ISamplesBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmValueLists_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.gridValueLists.Text = ""
        Me.gridValueLists.DataSource = New SpaceFlightsData("").SpaceFlights
        ' Blending starts off. The alpha levels set in InitializeLayout show only once
        ' chkEnableAlphaBlending enables it.
        Me.gridValueLists.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled

        ' Populate the 3 valuelists that 
        ' are used in the designer
        PopulateSpacePortsValueList()
        ' Each populate method returns early if its list exists, so running Load again adds no
        ' duplicate items.
        PopulateSpacelinesValueList()
        PopulateStatusValueList()

    End Sub

    ' Format the spaceflights data
    Private Sub gridValueLists_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridValueLists.InitializeLayout
        e.Layout.Bands(0).Columns("ID").Hidden = True

        With e.Layout.Override
            ' Alpha levels run from 0 to 255, so 150 is about 59% opaque.
            .RowAppearance.AlphaLevel = 150
            .RowAppearance.BackColorAlpha = Alpha.UseAlphaLevel
            ' Alternate rows use the same appearance object as normal rows, so both look alike and
            ' allow the background through equally.
            .RowAlternateAppearance = .RowAppearance
            .RowPreviewAppearance.BackColor = SystemColors.Window
            .RowPreviewAppearance.ForeColor = SystemColors.WindowText

            ' Setup the header appearance to become
            ' somewhat transparent
            .HeaderAppearance.AlphaLevel = 150
            .HeaderAppearance.BackColorAlpha = Alpha.UseAlphaLevel
        End With

    End Sub

    Private Sub frmValueLists_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' A minimized form's size does not fit the layout, and the height sum below could turn
        ' negative.
        If Me.WindowState = FormWindowState.Minimized Then Return

        ' Resize the grid to fill the form below the panel
        gridValueLists.SetBounds(0, Panel1.Height + 1, Me.Width - 30, Me.Height - Panel1.Height - 30)
    End Sub


    Public Sub HideMe() Implements ISamplesBase.HideMe
        ' Just hide the window
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        ' A Nothing owner leaves any owner set earlier in place.
        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If
        ' Show this form
        Me.Show()

        ' Setup buttons
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True

    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return Me.lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim FilePath As String = "\Previews\valuelists.png"
            ' Image.FromFile throws if the file is missing and keeps the file open while the image
            ' is in use. Each read loads a new image.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & FilePath)
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Private Sub chkEnableAlphaBlending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableAlphaBlending.CheckedChanged
        If chkEnableAlphaBlending.Checked Then
            Dim FilePath As String = clsSamplesPath.GraphicsPath
            With Me.gridValueLists.DisplayLayout.Appearance
                ' Origin Form lines up the tiled image with the form, not each cell, so it reads
                ' as one continuous picture.
                .ImageBackground = System.Drawing.Image.FromFile(FilePath & "/Backgrounds/nasa_saturn_montage.jpg")
                .ImageBackgroundOrigin = Infragistics.Win.ImageBackgroundOrigin.Form
                .ImageBackgroundStyle = ImageBackgroundStyle.Tiled
            End With

            ' Cells use the appearance alpha level only while blending is on. Otherwise they are
            ' transparent, so the row appearance shows through.
            Me.gridValueLists.DisplayLayout.Override.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
            Me.gridValueLists.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Enabled

        Else
            Me.gridValueLists.DisplayLayout.Override.CellAppearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
            Me.gridValueLists.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
            Dim oldGridValueListsImage As Image = Me.gridValueLists.DisplayLayout.Appearance.ImageBackground
            Me.gridValueLists.DisplayLayout.Appearance.ImageBackground = Nothing
            If Not oldGridValueListsImage Is Nothing Then oldGridValueListsImage.Dispose()
        End If
    End Sub

    ' Assign a valuelist of space lines
    ' departure space ports, and arrival space ports
    ' The grid recognized a valuelist of images and
    ' will display the image associated to a particular
    ' ValueListItem instead of its DisplayText if the
    ' ValueListItem has an image assigned and the grid's
    ' ' render mode property is set to 'Choose at design time'
    ' which it is for the first and last columns
    Private Sub chkUseValueLists_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseValueLists.CheckedChanged
        If chkUseValueLists.Checked Then
            ' These column keys must match the SpaceFlights table columns, or the lookup fails.
            With gridValueLists.DisplayLayout.Bands(0).Columns("SpacelineID")
                .ValueList = gridValueLists.DisplayLayout.ValueLists("Spacelines")
                .Width = 200
                .Header.Caption = "Spaceline"
            End With

            With gridValueLists.DisplayLayout.Bands(0).Columns("DepartureSpacePortID")
                .ValueList = gridValueLists.DisplayLayout.ValueLists("SpacePorts")
                .Width = 200
                .Header.Caption = "Departure SpacePort"
            End With

            With gridValueLists.DisplayLayout.Bands(0).Columns("ArrivalSpacePortID")
                .ValueList = gridValueLists.DisplayLayout.ValueLists("SpacePorts")
                .Width = 200
                .Header.Caption = "Arrival SpacePort"
            End With

            With gridValueLists.DisplayLayout.Bands(0).Columns("Status")
                .ValueList = gridValueLists.DisplayLayout.ValueLists("Status")
                .Header.Caption = "Status"
            End With

            ' Initiate an edit mode to show value list
            Me.gridValueLists.ActiveRow = gridValueLists.GetRow(ChildRow.First)
            Me.gridValueLists.ActiveCell = Me.gridValueLists.ActiveRow.Cells("SpacelineID")
            Me.gridValueLists.PerformAction(UltraGridAction.EnterEditMode, False, False)

        Else

            ' Remove value list
            With gridValueLists.DisplayLayout.Bands(0).Columns("SpacelineID")
                .ValueList = Nothing
                .Width = 100
                ' Restores the raw header, which is the column key, e.g. "SpacelineID".
                .Header.Caption = .Key
            End With

            With gridValueLists.DisplayLayout.Bands(0).Columns("DepartureSpacePortID")
                .ValueList = Nothing
                .Width = 100
                .Header.Caption = .Key
            End With

            With gridValueLists.DisplayLayout.Bands(0).Columns("ArrivalSpacePortID")
                .ValueList = Nothing
                .Width = 100
                .Header.Caption = .Key
            End With

            With gridValueLists.DisplayLayout.Bands(0).Columns("Status")
                ' Status keeps its value list in both states; only the three ID columns switch
                ' back to raw values.
                .ValueList = gridValueLists.DisplayLayout.ValueLists("Status")
                .Header.Caption = "Status"
            End With

        End If
    End Sub

    ''' <summary>
    '''   Populate the valuelist
    '''   containing all space ports
    ''' </summary>
    Private Sub PopulateSpacePortsValueList()
        ' Make sure we aren't populating it repeatedly
        If Me.gridValueLists.DisplayLayout.ValueLists.Exists("SpacePorts") = True Then Exit Sub

        Dim vlsSpacePorts As Infragistics.Win.ValueList
        vlsSpacePorts = Me.gridValueLists.DisplayLayout.ValueLists.Add("SpacePorts")

        ' Get the space port data from the underlying data source
        Dim dt As DataTable = New SpaceFlightsData("").SpacePorts

        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            ' The ID is stored as the cell value, and Name is the text shown for it.
            vlsSpacePorts.ValueListItems.Add(dt.Rows(i).Item("ID"), CType(dt.Rows(i).Item("Name"), String))
        Next i

    End Sub

    ''' <summary>
    '''   It populates a valuelist
    '''   object with all space lines
    ''' </summary>
    Private Sub PopulateSpacelinesValueList()
        ' Make sure we aren't populating it repeatedly
        If Me.gridValueLists.DisplayLayout.ValueLists.Exists("Spacelines") = True Then Exit Sub

        ' Obtain the valuelist object in which we will
        ' be adding the valuelist items to
        Dim vlsSpacelines As Infragistics.Win.ValueList
        vlsSpacelines = Me.gridValueLists.DisplayLayout.ValueLists.Add("Spacelines")

        ' Get the spaceline data from the underlying data source
        Dim dt As DataTable = New SpaceFlightsData("").SpaceLines
        Dim i As Integer

        For i = 0 To dt.Rows.Count - 1
            ' Set its display text to its value
            ' contained within the current row.
            ' Pass the column that contains the 
            ' value as 2nd arg to the Add method
            vlsSpacelines.ValueListItems.Add(dt.Rows(i).Item("ID"), CType(dt.Rows(i).Item("Name"), String))

            ' Set the image
            vlsSpacelines.ValueListItems(i).Appearance.Image = Me.imgSpaceLines.Images(i)
        Next i
    End Sub


    ''' <summary>
    '''   Fills Status valuelist
    '''   with all possible flight statuses.
    ''' </summary>
    Private Sub PopulateStatusValueList()
        ' Make sure we aren't populating it repeatedly
        If Me.gridValueLists.DisplayLayout.ValueLists.Exists("Status") = True Then Exit Sub

        ' Get the valuelist object
        Dim vlsStatus As Infragistics.Win.ValueList
        vlsStatus = Me.gridValueLists.DisplayLayout.ValueLists.Add("Status")

        ' Get the status data from the underlying data source
        Dim dt As DataTable = New SpaceFlightsData("").SpaceFlightStatuses

        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            vlsStatus.ValueListItems.Add(dt.Rows(i).Item("ID"), CType(dt.Rows(i).Item("Name"), String))
        Next i
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub


    Private Sub frmValueLists_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Cancelling the close and hiding instead keeps this instance alive, so the explorer can
        ' show it again through ShowMe with its grid state intact.
        e.Cancel = True
        Me.Visible = False
    End Sub


End Class
End Namespace
