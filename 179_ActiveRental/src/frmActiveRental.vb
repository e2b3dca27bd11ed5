Imports System.Drawing.Image
Imports System.IO.File
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinListBar

Public Class frmActiveRental
    Inherits System.Windows.Forms.Form

    'Constants and Variables
    Private Const APP_TITLE_LABEL_HEIGHT As Single = 50  ' in pixels
    Private Const SERVICES_LISTBAR_HEIGHT As Single = 75  ' in pixels
    Private Const RENTALS_LISTBAR_WIDTH As Single = 100    ' in pixels

    ''' <summary>
    ''' Resources are found three folders above the startup folder, so moving the executable breaks
    ''' every file lookup.
    ''' </summary>
    Private RESOURCE_PATH As String = Application.StartupPath & "/../../../Resources/"

    'Constructor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Program entry point
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmActiveRental)
    End Sub

    'Event Handlers
    Private Sub frmActiveRental_Load(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load the style library.
        Dim styleLibraryLoader As New GetStyleLibrary      ' Locates the ISL file
        Dim styleLibraryPath As String = _
                styleLibraryLoader.GetIsl
        StyleManager.Load(styleLibraryPath)

        InitializeUI()

    End Sub

    ' Methods
    ' Initializes the user interface.
    Private Sub InitializeUI()
        ' Initialize the form's controls.
        With lblTitle
            .BackColor = Color.FromArgb(255, 255, 200)
            .ForeColor = Color.FromKnownColor(KnownColor.Red)
            .BorderStyle = BorderStyle.Fixed3D
            .Text = My.Resources.Resources.Title
            ' The tick handler cycles from this value. It must be one of the three middle
            ' alignments.
            .TextAlign = ContentAlignment.MiddleLeft
        End With

        InitializeServicesListBar()

        InitializeRentalsListBar()

        ' Enable the timer animation.
        Timer1.Interval = 1000
        ' Each text position shows for one second, so a full left, center, right loop takes three
        ' seconds.
        Timer1.Enabled = True

        ' Initialize the document area.
        rtbContent.Text = ""
    End Sub

    ' Initializes the Services list bar.
    Private Sub InitializeServicesListBar()
        With Me.ulbServices
            ' Arrange the list bar horizontally.
            .Orientation = Infragistics.Win.UltraWinListBar.Orientation.Horizontal

            ' Set the list bar size.
            .SetBounds(ulbServices.Location.X, ulbServices.Location.Y, _
                       ulbServices.Size.Width, SERVICES_LISTBAR_HEIGHT)

            ' Define an image background and an image background style.
            Dim bmpGroups As Image = _
              Image.FromFile(RESOURCE_PATH & "Bitmaps/maptile.bmp")

            With .Appearance
                .ImageBackground = bmpGroups
                .ImageBackgroundStyle = ImageBackgroundStyle.Tiled
            End With

            ' Add the Services group to the list bar and apply the group text.
            .Groups(0).Key = "Services"
            ' Groups(0) is the list bar's existing first group, renamed rather than added, and
            ' then looked up by its new key.
            .Groups("Services").Text = My.Resources.Resources.Services

            ' Add the Locations group to the list bar with group text.
            .Groups.Add("Locations", My.Resources.Resources.Locations)

            Dim bmpIcons As Image
            Dim strIconPath As String
            Dim iRecordCount As Integer = 0

            ' Add Items to the list bar.
            Dim grpFolder As Group
            Dim itmEntry As Item
            For Each grpFolder In .Groups
                ' Populate the list bar with items.
                PopulateServicesListBar(grpFolder)

                ' iRecordCount is not reset between groups, so Locations images continue numbering
                ' after the Services images in the same shared image lists.
                For Each itmEntry In grpFolder.Items
                    ' Add Icons to the Services group.
                    If grpFolder.Key = "Services" Then
                        ' Store the path to the icon in a variable.
                        strIconPath = RESOURCE_PATH & "Icons/" & _
                                       itmEntry.Key & ".ico"
                    End If

                    ' Add Bitmaps to the Locations group.
                    If grpFolder.Key = "Locations" Then
                        ' Store the path to the bitmap in a variable.
                        strIconPath = RESOURCE_PATH & "Bitmaps/" & _
                                      itmEntry.Key & ".bmp"
                    End If

                    ' Load the image.
                    bmpIcons = Image.FromFile(strIconPath)

                    ' Add the image to the image lists.
                    Me.largeImageList.Images.Add(bmpIcons)
                    ' Both lists receive each image in the same order, so LargeImageIndex and
                    ' SmallImageIndex can share one counter.
                    Me.smallImageList.Images.Add(bmpIcons)

                    ' The index value of the image in the image list.
                    itmEntry.LargeImageIndex = iRecordCount
                    itmEntry.SmallImageIndex = iRecordCount

                    ' Update the record count with each iteration.
                    iRecordCount = iRecordCount + 1
                Next
            Next

            ' Add the 'Submit' icon to the image lists
            strIconPath = RESOURCE_PATH & "Icons/Submit.ico"

            ' Load the image.
            bmpIcons = Image.FromFile(strIconPath)

            ' Add the image to the image lists.
            Me.largeImageList.Images.Add(bmpIcons)
            ' This must stay the last image added to either list, because the Submit item finds
            ' its icon by the list count.
            Me.smallImageList.Images.Add(bmpIcons)

            ' Set the font name and size.
            .ItemAppearance.FontData.Name = "Tahoma"
            .ItemAppearance.FontData.SizeInPoints = 9
        End With
    End Sub

    ' Initializes the Rentals list bar.
    Private Sub InitializeRentalsListBar()
        ' Rental items take their image through Appearance.Image, not the shared image lists, so
        ' they leave the Submit icon's index unchanged.
        With ulbRentals
            ' Define the list bar bounds.
            .SetBounds(ulbRentals.Location.X, ulbRentals.Location.Y, _
                        RENTALS_LISTBAR_WIDTH, ulbRentals.Size.Height)

            ' Define an image background and an image background style.
            Dim bmpGroups As Bitmap = _
              Bitmap.FromFile(RESOURCE_PATH & "Bitmaps/maptile.bmp")

            With .Appearance
                .ImageBackground = bmpGroups
                .ImageBackgroundStyle = ImageBackgroundStyle.Tiled
            End With

            ' Add the groups to the list bar.
            .Groups.Add("Vans", My.Resources.Resources.Vans)
            .Groups.Add("Trucks", My.Resources.Resources.Trucks)
            ' The default first group is still at index 0 here and is removed next, leaving Vans,
            ' Trucks and Cars in that order.
            .Groups.Add("Cars", My.Resources.Resources.Cars)

            'Remove the default first group of the list bar
            .Groups.Remove(.Groups(0))

            Dim grpFolder As Group
            Dim itmEntry As Item

            Dim bmpIcons As Bitmap
            Dim strIconsPath As String
            ' Loop through each group.
            For Each grpFolder In .Groups
                ' Populate the list bar with items.
                PopulateRentalsListBar(grpFolder)

                ' Loop through each item.
                For Each itmEntry In grpFolder.Items

                    ' Store the path to the icon in a variable.
                    strIconsPath = _
                        RESOURCE_PATH & "Bitmaps/Cars/" & _
                        itmEntry.Key & ".bmp"

                    ' Load the image.
                    bmpIcons = Bitmap.FromFile(strIconsPath)

                    ' White color is made transparent
                    bmpIcons.MakeTransparent(Color.White)

                    ' Apply the image to the item.
                    itmEntry.Appearance.Image = bmpIcons

                Next

            Next


            'Set the font name and size.
            .ItemAppearance.FontData.Name = "Tahoma"
            .ItemAppearance.FontData.SizeInPoints = 9

        End With

    End Sub

    ' Populates the list bar with the vehicles of the Vans, Trucks and Cars groups.
    Private Sub PopulateRentalsListBar(ByVal group As Group)
        ' Check the "Key" property of the group and add the matching vehicles.
        Select Case group.Key
            ' Each item key is also a file name: Bitmaps\Cars\<key>.bmp for its image and
            ' Documents\<key> plus the resource extension for its text. Renaming a key needs the
            ' files renamed too.
            Case "Vans"
                group.Items.Add("RedVan", My.Resources.Resources.RedVan)
                group.Items.Add("BlueVan", My.Resources.Resources.BlueVan)
                group.Items.Add("RedMinivan", My.Resources.Resources.RedMinivan)
                group.Items.Add("BlueMinivan", My.Resources.Resources.BlueMinivan)
                group.Items.Add("GreenMinivan", My.Resources.Resources.GreenMinivan)

            Case "Trucks"
                group.Items.Add("RedTruck", My.Resources.Resources.RedTruck)
                group.Items.Add("BlueTruck", My.Resources.Resources.BlueTruck)
                group.Items.Add("RedHauler", My.Resources.Resources.RedHauler)

            Case "Cars"
                group.Items.Add("RedFullsize", My.Resources.Resources.RedFullsize)
                group.Items.Add("BlueFullsize", My.Resources.Resources.BlueFullsize)
                group.Items.Add("RedMidsize", My.Resources.Resources.RedMidsize)
                group.Items.Add("BlueMidsize", My.Resources.Resources.BlueMidsize)
                group.Items.Add("RedCompact", My.Resources.Resources.RedCompact)
                group.Items.Add("BlueCompact", My.Resources.Resources.BlueCompact)
                group.Items.Add("GreenCompact", My.Resources.Resources.GreenCompact)
        End Select

    End Sub

    ' Populates the list bar with the items in the Services group and Locations group.
    Private Sub PopulateServicesListBar(ByVal group As Group)

        ' Check the "Key" property of the group. If the group is a Services group
        ' or a Locations group, add the items and item text.
        Select Case group.Key
            ' These keys name the files Icons\<key>.ico and Documents\<key>. Submit is also the
            ' key of the added action item.
            Case "Services"
                group.Items.Add("Rent", My.Resources.Resources.Rent)
                group.Items.Add("Feedback", My.Resources.Resources.Feedback)
                group.Items.Add("Service", My.Resources.Resources.Service)
                group.Items.Add("Fuel", My.Resources.Resources.Fuel)

                ' Add Item text to the Locations group.
            Case "Locations"
                ' These keys name the files Bitmaps\<key>.bmp and Documents\<key>.
                group.Items.Add("NewYork", My.Resources.Resources.NewYork)
                group.Items.Add("Florida", My.Resources.Resources.Florida)
                group.Items.Add("California", My.Resources.Resources.California)

        End Select
    End Sub

    ' Moves the label text from left to center to right and back.
    Private Sub Timer1_Tick(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Set the text position.
        Select Case lblTitle.TextAlign
            ' Only these three alignments are cycled. Any other starting value matches no case,
            ' and the title stops moving.
            Case ContentAlignment.MiddleLeft
                lblTitle.TextAlign = ContentAlignment.MiddleCenter

            Case ContentAlignment.MiddleCenter
                lblTitle.TextAlign = ContentAlignment.MiddleRight

            Case ContentAlignment.MiddleRight
                lblTitle.TextAlign = ContentAlignment.MiddleLeft
        End Select
    End Sub

#Region "Form Components for Rentals List Bar"
    Private Sub ulbRentals_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles ulbRentals.ItemSelected
        ' Set the document path.
        Dim IconPath = RESOURCE_PATH & "Documents\" & e.Item.Key & My.Resources.Resources.FileExtension

        ' Load content into the documents area.
        rtbContent.LoadFile(IconPath)
    End Sub

    Private Sub ulbRentals_GroupSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.GroupEventArgs) Handles ulbRentals.GroupSelected
        ' Clear the document area.
        rtbContent.Clear()

    End Sub

    Private Sub rtbContent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbContent.TextChanged

    End Sub
#End Region

#Region "Form Components for Rentals and Finance List Bars"

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click

    End Sub

#End Region

#Region "Form Components for Services List Bar"
    ' Select actions based on a click on items in the list bar.
    Private Sub ulbServices_ItemSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.ItemEventArgs) Handles ulbServices.ItemSelected

        ' Check the state of the "Key" property of the selected Item.
        If e.Item.Key <> "Submit" Then
            ' Build the path of the document file.
            Dim strIconPath As String = _
                            RESOURCE_PATH & "Documents\" & _
                            e.Item.Key & My.Resources.Resources.FileExtension

            ' Determine whether the file exists.
            If Exists(strIconPath) Then
                ' Load content into the documents pane.
                rtbContent.LoadFile(strIconPath)

                ' "e.Item.Key = "Fuel" = False" compares first and then tests the result against
                ' False, so it means the key is not Fuel. Submit is added only once, only for
                ' Services items other than Fuel.
                If Not e.Item.Group.Items.Exists("Submit") And e.Item.Key = "Fuel" = False _
                   And e.Item.Group.Key = "Locations" = False Then
                    ' Only text is set here. The colour and icon are set below, after the exits
                    ' for Fuel and Locations.
                    e.Item.Group.Items.Add("Submit", My.Resources.Resources.SubmitLabel)
                End If

                ' If the group contains the "Submit" item, remove the item.
                If e.Item.Group.Items.Exists("Submit") And e.Item.Key = "Fuel" Then
                    ' Fuel takes no request, so a Submit item left by an earlier selection is
                    ' removed.
                    e.Item.Group.Items.Remove(e.Item.Group.Items("Submit"))
                End If

                ' Exit if the fuel item is selected

                If e.Item.Key = "Fuel" Then Exit Sub

                ' Locations never gets a Submit item, so this exit keeps the Submit lookup below
                ' from running on that group.
                If e.Item.Group.Key = "Locations" Then Exit Sub

                ' Define appearance properties for the "Submit" item.
                With e.Item.Group.Items("Submit")
                    .Appearance.ForeColor = Color.FromKnownColor(KnownColor.Red)
                    ' The Submit icon is always the last image added, after every Services and
                    ' Locations image, so Count - 1 picks it. With 4 services and 3 locations, the
                    ' images sit at 0 to 6 and Submit at 7, which is 8 - 1. Adding any image after
                    ' the Submit icon would point this at the wrong picture.
                    .LargeImageIndex = _
                    e.Item.Group.Control.LargeImageList.Images.Count - 1
                    .SmallImageIndex = _
                    e.Item.Group.Control.SmallImageList.Images.Count - 1
                End With
            End If

            ' Display a message box if the "Submit" item has been selected.
        Else
            MessageBox.Show(My.Resources.Resources.SubmitMessage, _
                            My.Resources.Resources.SubmitTitle)

            ' Remove the "Submit" item and clear the document pane.
            e.Item.Group.Items.Remove(e.Item)
            ' With Submit removed, the next service selection other than Fuel adds it again.
            rtbContent.Clear()
        End If
    End Sub

    Private Sub ulbServices_GroupSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListBar.GroupEventArgs) Handles ulbServices.GroupSelected

        ' If the list bar has a Services group, clear the document pane
        ' and remove the "Submit" item.
        If e.Group.Control.Groups.Exists("Services") Then
            rtbContent.Clear()

            If e.Group.Control.Groups("Services").Items.Exists("Submit") Then
                e.Group.Control.Groups("Services").Items.Remove _
                    (e.Group.Control.Groups("Services").Items("Submit"))
            End If
        End If
    End Sub
#End Region

End Class
