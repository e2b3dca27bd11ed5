' Exercises the barcode sample's save and print buttons, whose clicks open modal dialogs.
' ClickAndAnswer starts a WinForms timer before the click. While PerformClick blocks, the modal
' dialog pumps messages, so the timer still ticks. It finds the first open form other than the
' sample and hands it to the caller's action, which must close that dialog so the click returns.
' The third test calls the print-page handler directly on a bitmap page, checking placement
' without any dialog.
Imports System.Drawing.Printing
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Clicks the button; once the dialog it opens shows, hands it to the given action.</summary>
    Private Shared Sub ClickAndAnswer(form As Form, button As String, answer As Action(Of Form))
        ' The timer checks every 200 ms and stops at the first dialog found, so the action runs
        ' once.
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub(s, e)
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                   If dialog IsNot Nothing Then
                                       timer.Stop()
                                       answer(dialog)
                                   End If
                               End Sub
        timer.Start()
        Try
            Find(Of UltraButton)(form, button).PerformClick()
        Finally
            ' Disposing in Finally stops the timer even if the click throws or no dialog ever
            ' appeared.
            timer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveBarcodeToFile_WritesThePngChosenInTheDialog()
        Dim form As New SampleForm()
        ' A GUID in the file name keeps repeated runs from colliding, and the outer Finally
        ' deletes the file.
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "hf247_" & Guid.NewGuid().ToString("N") & ".png")
        Try
            form.Show()
            Try
                ClickAndAnswer(form, "btnSaveBarcodeToFile",
                               Sub(dialog)
                                   Dim combos = dialog.Controls.OfType(Of ComboBox)().ToList()
                                   ' The file name box is taken as the combo whose text is empty
                                   ' when the dialog opens. A full path typed there sets both
                                   ' folder and name.
                                   combos.Single(Function(c) c.Text = "").Text = path
                                   dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                               End Sub)
            Catch ex As System.ComponentModel.Win32Exception
                ' No program here opens the saved image (Process.Start); the file is written before.
            End Try
            Assert.True(System.IO.File.Exists(path))
            Using img = Image.FromFile(path)
                ' The saved image must match the barcode control's size, so the control is
                ' rendered at its on-screen size.
                Assert.Equal(Find(Of Control)(form, "eanUpcBarcode").Size, img.Size)
            End Using
        Finally
            form.Close()
            System.IO.File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub PrintQrCode_PreviewsThePageWithTheQrCodeImage()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim qr = Find(Of Control)(form, "qrBarcode")
            ' A red background makes the QR control's pixels easy to recognise on the printed
            ' page.
            qr.BackColor = Color.Red
            Dim label As String = Nothing
            Dim middle As Color
            ClickAndAnswer(form, "btnPrintBarcode",
                           Sub(dialog)
                               label = dialog.Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of ToolStripLabel)().Last().Text
                               Dim page = DirectCast(dialog.Controls.OfType(Of Panel)().Single().Controls.OfType(Of PictureBox)().Single().Image, Bitmap)
                               ' Half the control's width and height gives a point inside the
                               ' image drawn at the page's top-left corner.
                               middle = page.GetPixel(qr.Width \ 2, qr.Height \ 2)
                               ' Closing the preview lets PerformClick return.
                               dialog.Close()
                           End Sub)
            Assert.Equal("Page 1 of 1", label)
            Assert.Equal(Color.Red.ToArgb(), middle.ToArgb())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PrintPage_DrawsTheQrCodeImageAtThePageCorner()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim qr = Find(Of Control)(form, "qrBarcode")
            qr.BackColor = Color.Red
            Using page As New Bitmap(800, 800), g = Graphics.FromImage(page)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, New Rectangle(0, 0, 800, 800), New Rectangle(0, 0, 800, 800), New PageSettings())
                ' HasMorePages starts True, so the later assertion proves the handler set it False
                ' and the job ends after one page.
                e.HasMorePages = True
                GetType(SampleForm).GetMethod("UltraPrintDocument1_PrintPage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form, e})
                Assert.False(e.HasMorePages)
                Assert.Equal(Color.Red.ToArgb(), page.GetPixel(qr.Width \ 2, qr.Height \ 2).ToArgb())
                ' Five pixels past the image's lower right corner the page stays white, so the
                ' image is drawn at its own size and not stretched.
                Assert.Equal(Color.White.ToArgb(), page.GetPixel(qr.Width + 5, qr.Height + 5).ToArgb())
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
