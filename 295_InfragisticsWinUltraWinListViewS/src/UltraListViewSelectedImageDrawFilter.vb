Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

Imports Infragistics.Win.UltraWinListView


''' <summary>
''' Provides the <see cref="IUIElementDrawFilter"/> implementation for the ImageUIElement.
''' </summary>
'''	<remarks>
'''	<para class="body">The <b>ImageUIElementDrawFilter</b> class provides an
'''	<see cref="IUIElementDrawFilter"/> implementation for an <see cref="UltraListViewImageUIElement"/>.</para>
''' </remarks>
Public Class UltraListViewSelectedImageDrawFilter
    Implements IUIElementDrawFilter


#Region "Member Variables"

    ' Added color tint factors used to compensate for selected item's color.
    ' 
    Private Shared ReadOnly RED_TINT_FACTOR As Double() = New Double() {0.59F, 0.78F, 0.85F, 0.52F}
    ''' <summary>
    ''' Each array holds one factor per theme, in the order NormalColor, HomeStead, Metallic,
    ''' then any other theme. All three arrays must keep that order.
    ''' </summary>
    Private Shared ReadOnly GREEN_TINT_FACTOR As Double() = New Double() {0.7F, 0.82F, 0.85F, 0.57F}
    Private Shared ReadOnly BLUE_TINT_FACTOR As Double() = New Double() {0.88F, 0.72F, 0.87F, 0.71F}

#End Region ' Member Variables

#Region "Properties"

    Public Shared ReadOnly Property [RedTintFactor]() As Double
        Get
            Select Case Infragistics.Win.XPThemes.CurrentThemeName

                Case "NormalColor"
                    Return RED_TINT_FACTOR(0)
                Case "HomeStead"
                    Return RED_TINT_FACTOR(1)
                Case "Metallic"
                    Return RED_TINT_FACTOR(2)
                ' Any theme name not listed above falls back to the last factor.
                Case Else
                    Return RED_TINT_FACTOR(3)
            End Select
        End Get
    End Property


    Public Shared ReadOnly Property [GreenTintFactor]() As Double
        Get
            Select Case Infragistics.Win.XPThemes.CurrentThemeName

                Case "NormalColor"
                    Return GREEN_TINT_FACTOR(0)
                Case "HomeStead"
                    Return GREEN_TINT_FACTOR(1)
                Case "Metallic"
                    Return GREEN_TINT_FACTOR(2)
                Case Else
                    Return GREEN_TINT_FACTOR(3)
            End Select
        End Get
    End Property

    Public Shared ReadOnly Property [BlueTintFactor]() As Double
        Get
            Select Case Infragistics.Win.XPThemes.CurrentThemeName

                Case "NormalColor"
                    Return BLUE_TINT_FACTOR(0)
                Case "HomeStead"
                    Return BLUE_TINT_FACTOR(1)
                Case "Metallic"
                    Return BLUE_TINT_FACTOR(2)
                Case Else
                    Return BLUE_TINT_FACTOR(3)
            End Select
        End Get
    End Property

#End Region ' Properties

#Region "Methods"

    ''' <summary>
    ''' Multiplies each pixel's red, green and blue by the given factors and caps each result at
    ''' 255. A Nothing bitmap is ignored.
    ''' </summary>
    Public Shared Sub TintBitmap(ByRef bitmap As Bitmap, ByVal redFactor As Double, ByVal greenFactor As Double, ByVal blueFactor As Double)
        If bitmap Is Nothing Then
            Return
        End If

        Dim height As Integer = bitmap.Height
        Dim width As Integer = bitmap.Width

        Dim bitmapData As BitmapData = Nothing

        Try
            bitmapData = New BitmapData()

            Dim rect As New Rectangle(0, 0, width, height)

            bitmapData = bitmap.LockBits(rect, ImageLockMode.ReadWrite, bitmap.PixelFormat)

            ' Stride is the row length in bytes, including any padding. A 16-pixel-wide 32-bit
            ' image has a stride of 64, which gives 4 bytes per pixel.
            Dim bytesLength As Integer = bitmapData.Stride
            ' since we're going to assume 32-bit per pixel we don't need to divide it by 3
            Dim bytesPerPixel As Integer = CInt(bytesLength / bitmap.Width)
            Dim bytes As Byte() = New Byte(bytesLength * height - 1) {}

            Dim Scan0 As IntPtr = bitmapData.Scan0

            Marshal.Copy(Scan0, bytes, 0, bytes.Length)

            ' Each row starts at i times stride rather than at the end of the previous row, so
            ' any row padding is skipped.
            For i As Integer = 0 To height - 1
                ' First pixel
                Dim pos As Integer = i * bytesLength

                For j As Integer = 0 To width - 1

                    ' In memory each pixel is stored blue, green, red, then alpha. The alpha
                    ' byte at pos + 3 is never changed.
                    Dim c As Color = Color.FromArgb(bytes(pos + 2), bytes(pos + 1), bytes(pos))
                    ' The clamp keeps the value within a byte. For example, red 200 times 0.59
                    ' gives about 118, so a factor below 1 darkens the channel.
                    Dim newR As Integer = CInt(Math.Min((c.R * redFactor), 255))
                    Dim newG As Integer = CInt(Math.Min((c.G * greenFactor), 255))
                    Dim newB As Integer = CInt(Math.Min((c.B * blueFactor), 255))
                    bytes(pos + 2) = CByte(newR)
                    bytes(pos + 1) = CByte(newG)
                    bytes(pos) = CByte(newB)
                    pos += bytesPerPixel

                Next
            Next

            ' Changes reach the bitmap only through this copy back, and it must happen before
            ' UnlockBits.
            Marshal.Copy(bytes, 0, Scan0, bytes.Length)
        Finally
            If bitmapData IsNot Nothing Then
                bitmap.UnlockBits(bitmapData)
            End If
        End Try
    End Sub

#End Region ' Methods

#Region "UIElementDrawFilter Members"

    ''' <summary>
    ''' Only images of selected items get the BeforeDrawImage phase. Every other element is
    ''' drawn in the default way.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter

        ' Since we only want to alter ImageUIElemen elements, we're going to filter the 
        ' BeforeDrawImage phase.
        '
        If Not (TypeOf drawParams.Element Is UltraListViewImageUIElement) Then
            Return DrawPhase.None
        End If

        Dim imageUIElement As UltraListViewImageUIElement = TryCast(drawParams.Element, UltraListViewImageUIElement)
        If imageUIElement IsNot Nothing Then

            ' This assumes every list view image element sits inside an item element.
            Dim itemUIElement As UltraListViewItemUIElement = DirectCast(imageUIElement.GetAncestor(GetType(UltraListViewItemUIElement)), UltraListViewItemUIElement)
            Dim [item] As UltraListViewItem = itemUIElement.Item
            If [item] IsNot Nothing AndAlso [item].IsSelected Then
                Return DrawPhase.BeforeDrawImage
            End If

        End If

        Return DrawPhase.None

    End Function

    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement

        ' Since we only want to alter ImageUIElemen elements, we're going to filter the 
        ' BeforeDrawImage phase.
        '
        If TypeOf drawParams.Element Is UltraListViewImageUIElement Then

            Dim element As UltraListViewImageUIElement = DirectCast(drawParams.Element, UltraListViewImageUIElement)

            ' Make a copy of our image before we modify it.

            Dim graphics As System.Drawing.Graphics = drawParams.Graphics
            ' The image must be a Bitmap. Tinting the clone instead leaves the element's own
            ' image untouched, so the tint is not applied again on every repaint.
            Dim image As Bitmap = DirectCast(DirectCast(DirectCast(element, ImageUIElement).Image, Bitmap).Clone, Bitmap)

            ' Modify our image before we draw anything.

            TintBitmap(image, RedTintFactor, GreenTintFactor, BlueTintFactor)

            ' The tinted copy is drawn in place of the original. Returning True below skips
            ' the default image drawing.
            graphics.DrawImage(image, element.Rect)
            ' Dispose of our image copy.
            image.Dispose()

            ' Return true to indicate that we've already drawn the element so 
            ' there's no need to call the PostDrawImage phase.
            '
            Return True
        End If

        ' In all other conditions return false to indicate default item state.
        '
        Return False

    End Function

#End Region ' UIElementDrawFilter Members

End Class
