' Tests the rental form's two list bars, which fill from files in a Resources folder and show a
' document in the rich text box for the chosen item. Run copies those files to where the form
' looks for them, opens the form, runs the check and removes the copy afterwards. Tests select
' items or groups through the list bar API or by raising mouse presses. They then check the shown
' text and whether a red Submit item sits in the Services group. One test steps the title timer by
' hand.
Imports System.IO
Imports System.Reflection
Imports ActiveRental
Imports Infragistics.Win.UltraWinListBar
Imports Xunit

Public Class frmActiveRentalTests

    ' The form reads Resources three folders above the running exe's folder; under the test runner
    ' that is beside the runner's package, so the test puts the part's files there while it runs.
    Private Shared Sub Run(ByVal check As Action(Of frmActiveRental))
        ' Both paths go three folders up, one from the exe's folder and one from the test
        ' assembly's. GetFullPath normalises them so the prefix cut below lines up.
        Dim target = Path.GetFullPath(Path.Combine(Application.StartupPath, "..", "..", "..", "Resources"))
        Dim source = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(frmActiveRentalTests).Assembly.Location), "..", "..", "..", "179_ActiveRental", "src", "Resources"))
        ' The copy is made, and later deleted, only when the folder was absent, so a folder
        ' already in place is left as it was.
        Dim made = Not Directory.Exists(target)
        If made Then
            For Each file In Directory.GetFiles(source, "*", SearchOption.AllDirectories).Where(Function(f) Not f.Contains("SamplesBrowser"))
                ' Cutting the source path and its separator leaves the path relative to Resources.
                ' It is then rebuilt under the target with its subfolders.
                Dim copy = Path.Combine(target, file.Substring(source.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(copy))
                IO.File.Copy(file, copy)
            Next
        End If
        Dim form As New frmActiveRental()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
            If made Then Directory.Delete(target, True)
        End Try
    End Sub

    <Fact>
    Public Sub Load_FillsBothListBarsAndTheirImages()
        Run(Sub(form)
                Assert.Equal(New String() {"Services", "Locations"}, form.ulbServices.Groups.Select(Function(g) g.Key))
                Assert.Equal(4, form.ulbServices.Groups("Services").Items.Count)
                Assert.Equal(New String() {"Vans", "Trucks", "Cars"}, form.ulbRentals.Groups.Select(Function(g) g.Key))
                Assert.Equal(7, form.ulbRentals.Groups("Cars").Items.Count)
                ' Four service icons, three location bitmaps, then the Submit icon.
                Assert.Equal(8, form.largeImageList.Images.Count)
                ' By the order above, indices 4 to 6 are the location bitmaps, and California is
                ' expected at 6.
                Assert.Equal(6, form.ulbServices.Groups("Locations").Items("California").LargeImageIndex)
                Assert.NotNull(form.ulbRentals.Groups("Vans").Items("RedVan").Appearance.Image)
                Assert.Equal("Active Rental", form.lblTitle.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAService_ShowsItsDocumentAndAddsSubmit()
        Run(Sub(form)
                Dim services = form.ulbServices.Groups("Services")
                form.ulbServices.SelectItem(services.Items("Rent"))
                Assert.Contains("Rent a vehicle", form.rtbContent.Text)
                Dim submit = services.Items("Submit")
                Assert.Equal(Color.Red.ToArgb(), submit.Appearance.ForeColor.ToArgb())
                ' Index 7 is the last image, the Submit icon.
                Assert.Equal(7, submit.LargeImageIndex)
                form.ulbServices.SelectItem(services.Items("Feedback"))
                ' Moving to another service must not add a second Submit.
                Assert.Equal(1, services.Items.Where(Function(i) i.Key = "Submit").Count())
            End Sub)
    End Sub

    <Fact>
    Public Sub ClicksAlongTheHorizontalServicesBar_ReachEveryServiceSideBySide()
        Run(Sub(form)
                Dim bar = form.ulbServices
                Dim clicked As New List(Of String)
                ' Each key is recorded once, in the order it was first selected.
                AddHandler bar.ItemSelected, Sub(s, e) If Not clicked.Contains(e.Item.Key) Then clicked.Add(e.Item.Key)
                ' Left of the first item is the Services strip, at the right end the Locations strip.
                For x = 24 To bar.Width - 24 Step 5
                    If clicked.Contains("Fuel") Then Exit For
                    ' OnMouseDown is protected, so it is invoked by reflection with a left press
                    ' at the given point.
                    GetType(UltraListBar).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, {New MouseEventArgs(MouseButtons.Left, 1, x, bar.Height \ 2, 0)})
                Next
                Assert.Equal({"Rent", "Feedback", "Service", "Fuel"}, clicked.ToArray())
                Assert.Contains("fuel", form.rtbContent.Text.ToLower())
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingFuel_RemovesSubmit()
        Run(Sub(form)
                Dim services = form.ulbServices.Groups("Services")
                form.ulbServices.SelectItem(services.Items("Service"))
                ' Service is selected first so that Submit is present when Fuel is chosen.
                form.ulbServices.SelectItem(services.Items("Fuel"))
                Assert.False(services.Items.Exists("Submit"))
                Assert.Contains("Fuel policy", form.rtbContent.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingALocation_ShowsItsDocumentWithoutSubmit()
        Run(Sub(form)
                Dim locations = form.ulbServices.Groups("Locations")
                form.ulbServices.SelectItem(locations.Items("Florida"))
                Assert.Contains("Miami", form.rtbContent.Text)
                Assert.False(locations.Items.Exists("Submit"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAServicesGroup_ClearsTheDocumentAndRemovesSubmit()
        Run(Sub(form)
                Dim services = form.ulbServices.Groups("Services")
                form.ulbServices.SelectItem(services.Items("Rent"))
                ' Choosing a group rather than an item is expected to clear the document and drop
                ' Submit.
                form.ulbServices.SelectedGroup = form.ulbServices.Groups("Locations")
                Assert.Equal("", form.rtbContent.Text)
                Assert.False(services.Items.Exists("Submit"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Rentals_ItemShowsItsDocumentAndGroupClearsIt()
        Run(Sub(form)
                form.ulbRentals.SelectItem(form.ulbRentals.Groups("Trucks").Items("RedHauler"))
                Assert.Contains("moving truck", form.rtbContent.Text)
                form.ulbRentals.SelectedGroup = form.ulbRentals.Groups("Cars")
                Assert.Equal("", form.rtbContent.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimerTick_MovesTheTitleLeftCenterRightAndBack()
        Run(Sub(form)
                ' The running timer is stopped so only the three calls below move the title.
                form.Timer1.Stop()
                Dim tick = GetType(frmActiveRental).GetMethod("Timer1_Tick", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim seen As New List(Of ContentAlignment)
                For i = 1 To 3
                    tick.Invoke(form, New Object() {form, EventArgs.Empty})
                    seen.Add(form.lblTitle.TextAlign)
                Next
                ' Three ticks give centre, right, then left, so the third tick wraps the cycle
                ' back.
                Assert.Equal(New ContentAlignment() {ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft}, seen.ToArray())
            End Sub)
    End Sub

End Class
