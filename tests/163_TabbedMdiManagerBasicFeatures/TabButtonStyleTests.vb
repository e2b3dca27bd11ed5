' Checks that each button-style setting changes how the visible tab strip is drawn. The test
' renders the strip to a bitmap at the start and after each of three combo changes. Snapshot
' encodes each bitmap's BMP bytes as a Base64 string, so two equal strings mean identical pixels.
Imports Infragistics.Win
Imports TabbedMdiManager_Basic_Features
Imports Xunit

' The tab group settings' button styles as drawn on the documents' tab strip.
Public Class TabButtonStyleTests

    Private Shared Function Snapshot(strip As Control) As String
        Using bitmap As New Bitmap(strip.Width, strip.Height), stream As New IO.MemoryStream()
            strip.DrawToBitmap(bitmap, New Rectangle(Point.Empty, strip.Size))
            bitmap.Save(stream, Imaging.ImageFormat.Bmp)
            Return Convert.ToBase64String(stream.ToArray())
        End Using
    End Function

    <Fact>
    Public Sub TabButtonStyleAndButtonStyle_ChangeHowTheTabsAndButtonsAreDrawn()
        Dim dialog As New TabbedMdiDialog()
        Try
            dialog.Show()
            Application.DoEvents()
            ' The strip is matched by runtime type name and visibility. Single throws on zero or
            ' several matches, so a second visible tab group would fail the test here.
            Dim strip = dialog.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "MdiTabGroupStrip" AndAlso c.Visible)
            Dim tabButtonStyle = DirectCast(dialog.Controls.Find("cboTabButtonStyle", True).Single(), ComboBox)
            Dim looks As New List(Of String) From {Snapshot(strip)}

            tabButtonStyle.SelectedItem = UIElementButtonStyle.Button3D
            looks.Add(Snapshot(strip))
            tabButtonStyle.SelectedItem = UIElementButtonStyle.Flat
            looks.Add(Snapshot(strip))
            DirectCast(dialog.Controls.Find("cboButtonStyle", True).Single(), ComboBox).SelectedItem = UIElementButtonStyle.Button3D
            looks.Add(Snapshot(strip))

            ' Four distinct strings need every change to give a look unlike all earlier ones. If
            ' Flat redrew the starting look, the count would drop to 3.
            Assert.Equal(4, looks.Distinct().Count())
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
