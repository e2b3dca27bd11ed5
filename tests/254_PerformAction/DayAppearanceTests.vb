' Renders the month view with its background picture turned on and compares one drawn pixel with
' the picture itself. The pixel's coordinates are scaled from the view's size to the picture's
' size before it is looked up in the picture.
Imports PerformAction
Imports Xunit

Public Class DayAppearanceTests

    <Fact>
    Public Sub ShowABackgroundPicture_DrawsThePictureUnderTheDays()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            form.chkEnableAlphaBlending.Checked = True

            Dim view = form.UltraMonthViewSingle1
            Dim picture = DirectCast(view.Appearance.ImageBackground, Bitmap)
            Using bitmap As New Bitmap(view.Width, view.Height)
                view.DrawToBitmap(bitmap, New Rectangle(Point.Empty, view.Size))
                ' The middle of the first day of the last week shown, below its date line.
                Dim x = 10, y = view.Height - 20
                ' Integer division maps the view point into the picture. For example, with a
                ' 200-pixel-wide view and a 100-pixel-wide picture, x = 10 becomes column 100 * 10
                ' \ 200 = 5.
                Assert.Equal(picture.GetPixel(picture.Width * x \ view.Width, picture.Height * y \ view.Height).ToArgb(), bitmap.GetPixel(x, y).ToArgb())
                ' The pixel must also differ from the plain back colour, so a match can't come
                ' from an unpainted area.
                Assert.NotEqual(view.BackColor.ToArgb(), bitmap.GetPixel(x, y).ToArgb())
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
