' Renders one projection page to an image file in the working directory, named after the page
' number. SavePNG produces a raster PNG and SaveEMF produces an EMF metafile. Both convert the
' page size from points times the scale into whole pixels, wrap a System.Drawing Graphics in the
' report Graphics, apply the same scale, draw the page, and flush before the output is saved.
Imports System.IO
Imports System.Drawing.Imaging
Imports Infragistics.Documents.Reports.Utils
Imports Infragistics.Documents.Reports.Report.Projection

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
  Public Class ThumbnailsExample
    ''' <summary>
    ''' The private constructor prevents instances, since only the shared methods are used.
    ''' </summary>
    Private Sub New()
    End Sub
#Region "Thumbnails [png]"
    ''' <summary>
    ''' Creates thumbnails.
    ''' </summary>
    Public Shared Sub SavePNG(ByVal page As IProjectionPage, ByVal scale As Single, ByVal pageNumber As Integer)
      ' The size is truncated, so a 612-point-wide page at scale 0.25 becomes 153 points, which is
      ' then converted to pixels.
      Dim width As Integer = CInt(Math.Truncate(Converter.PointsToPixels(page.Width * scale)))
      Dim height As Integer = CInt(Math.Truncate(Converter.PointsToPixels(page.Height * scale)))

      Dim bitmap As System.Drawing.Bitmap = New System.Drawing.Bitmap(width, height, PixelFormat.Format24bppRgb)
      Dim asGraphics As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bitmap)
      Dim graphics As Global.Infragistics.Documents.Reports.Graphics.Graphics = New Global.Infragistics.Documents.Reports.Graphics.Graphics(asGraphics)
      ' Scaling the drawing makes the page's point coordinates fit the reduced bitmap.
      graphics.Scale(scale, scale)
      page.Draw(graphics)
      graphics.Flush()

      ' The relative file name resolves against the current directory, and an existing file with
      ' that name is overwritten.
      Dim fileName As String = "image" + pageNumber.ToString() + ".png"
      bitmap.Save(fileName, ImageFormat.Png)

      asGraphics.Dispose()
      bitmap.Dispose()
    End Sub

#End Region

#Region "Thumbnails [emf]"

    ''' <summary>
    ''' Creates thumbnails.
    ''' </summary>
    Public Shared Sub SaveEMF(ByVal page As IProjectionPage, ByVal scale As Single, ByVal pageNumber As Integer)
      Dim width As Integer = CInt(Math.Truncate(Converter.PointsToPixels(page.Width * scale)))
      Dim height As Integer = CInt(Math.Truncate(Converter.PointsToPixels(page.Height * scale)))

      Dim ms As New MemoryStream()
      ' The device context of a 1x1 bitmap serves only as the reference device for creating the
      ' metafile. It is released and disposed once the metafile exists.
      Dim templateBitmap As New System.Drawing.Bitmap(1, 1, PixelFormat.Format24bppRgb)
      Dim graphics1 As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(templateBitmap)
      Dim ptr As IntPtr = graphics1.GetHdc()
      ' The frame is measured in pixels, and EmfPlusDual records both EMF and EMF+ records into
      ' the memory stream.
      Dim templateMetafile As New Metafile(ms, ptr, New System.Drawing.Rectangle(0, 0, width, height), MetafileFrameUnit.Pixel, EmfType.EmfPlusDual)
      graphics1.ReleaseHdc(ptr)
      graphics1.Dispose()
      templateBitmap.Dispose()

      Dim graphics2 As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(templateMetafile)
      Dim graphics As Global.Infragistics.Documents.Reports.Graphics.Graphics = New Global.Infragistics.Documents.Reports.Graphics.Graphics(graphics2)
      graphics.Scale(scale, scale)
      page.Draw(graphics)
      graphics.Flush()
      ' The metafile is disposed before its stream is read, so its recording is finished when the
      ' bytes are copied out.
      graphics2.Dispose()
      templateMetafile.Dispose()

      Dim fileName As String = "image" + pageNumber.ToString() + ".emf"
      Dim fileStream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
      ' The whole memory stream is written out, using its length as the byte count.
      fileStream.Write(ms.ToArray(), 0, CInt(Fix(ms.Length)))
      fileStream.Close()
    End Sub

#End Region

  End Class

End Namespace
