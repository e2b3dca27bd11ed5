' Checks that clicking the desktop-alert button twice still gives a single alert when the
' appointment's reminder comes due. The constructor writes any missing button images as blank 4x4
' PNGs, then shows Form1 and pumps messages. Dispose closes the form and deletes only the images
' it wrote. The test reads the form's private _appointment and the alert component's private
' openWindows by reflection, then polls that list.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinSchedule
Imports TouchEnabledScheduleControls
Imports Xunit

Public Class AlertTests
    Implements IDisposable

    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly form As Form1
    Private ReadOnly images As String = Path.GetFullPath(Application.ExecutablePath & "/../../../../Images")
    ''' <summary>
    ''' Paths of images this fixture wrote, so Dispose deletes these and never images that were
    ''' already there.
    ''' </summary>
    Private ReadOnly made As New List(Of String)

    ' The form reads its alert button images from Images/ four folders above the running exe's
    ' path, so the test puts images there while it runs (as Form1Tests does).
    Public Sub New()
        Directory.CreateDirectory(images)
        For Each name In {"Open.png", "Snooze.png", "Dismiss.png"}
            Dim image = Path.Combine(images, name)
            If Not File.Exists(image) Then
                made.Add(image)
                Using b As New Bitmap(4, 4)
                    b.Save(image, Imaging.ImageFormat.Png)
                End Using
            End If
        Next
        form = New Form1()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        For Each image In made
            File.Delete(image)
        Next
    End Sub

    <Fact>
    Public Sub ShowAlertClickedTwice_ThenOneDueReminder_ShowsOneAlert()
        ' Tab 5 is selected before the click, as ClickOnTab does in Form1Tests.
        form.UltraTabControl1.SelectedTab = form.UltraTabControl1.Tabs(5)
        Application.DoEvents()
        form.btnShowDesktopAlert.PerformClick()
        form.btnShowDesktopAlert.PerformClick()
        Dim appointment = DirectCast(GetType(Form1).GetField("_appointment", Instance).GetValue(form), Appointment)
        ' The minute to the latest appointment's start has passed; the first one is still ahead.
        appointment.StartDateTime = DateTime.Now
        Dim open = DirectCast(GetType(UltraDesktopAlert).GetField("openWindows", Instance).GetValue(form.UltraDesktopAlert1), IEnumerable(Of UltraDesktopAlertWindowInfo))
        ' Polls for up to five seconds, pumping messages so the reminder can fire.
        Dim until = DateTime.Now.AddSeconds(5)
        While Not open.Any() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        ' Snapshots the windows so they can be closed and still asserted on; Single fails on no
        ' alert or on two, which is what catches a second alert from the repeated click.
        Dim shown = open.ToList()
        For Each info In shown
            form.UltraDesktopAlert1.Close(info)
        Next
        Assert.Same(appointment, shown.Single().Data)
    End Sub
End Class
