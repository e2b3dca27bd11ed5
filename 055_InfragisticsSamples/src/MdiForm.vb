' Loads a styling theme before the form's controls are built, then paints two blue text lines in
' 18-pixel Times New Roman. Line1 comes from whatever callers set, while Line2 is replaced from a
' resource string on every paint.
#Region "Imports"

Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Shared.Serialization
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Extension

#End Region ' Imports

Partial Public Class MdiForm
#Region "Member Variables"
    Private m_Line1 As String
    Private m_Line2 As String

    ''' <summary>
    ''' Setting Line1 does not invalidate the form, so the new text shows only at the next paint.
    ''' </summary>
    Public Property Line1() As String
        Get
            Return m_Line1
        End Get
        Set(ByVal value As String)
            m_Line1 = Value
        End Set
    End Property

    Public Property Line2() As String
        Get
            Return m_Line2
        End Get
        Set(ByVal value As String)
            m_Line2 = Value
        End Set
    End Property

#End Region

#Region "Constructor"

    Public Sub New()
        ' The theme is loaded before InitializeComponent so that the styles are in place when the
        ' controls are created. When no stream comes back, loading is skipped.
        Using defaultstream As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If defaultstream IsNot Nothing Then
                StyleManager.Load(defaultstream)
            End If
        End Using
        InitializeComponent()
    End Sub

#End Region 'Constructor


#Region "Private Methods"

#Region "Event Handlers"

    Private Sub OnPaint(sender As Object, e As PaintEventArgs)
        Dim StrAlbumTimes As New FontFamily("Times New Roman")
        Dim ArtistFont As New Font(StrAlbumTimes, 18, FontStyle.Regular, GraphicsUnit.Pixel)
        Dim TextBrush As New SolidBrush(Color.FromArgb(255, 0, 0, 255))

        ' Line2 is overwritten here on every paint, so a value set from outside is never drawn.
        Line2 = My.Resources.Mdi_Form_Line_2

        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        ' Line1 is drawn at (100,50) and Line2 at (100,100). The 50-pixel step exceeds the
        ' 18-pixel font, so the lines don't overlap.
        e.Graphics.DrawString(Line1, ArtistFont, TextBrush, New PointF(100, 50))

        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        e.Graphics.DrawString(Line2, ArtistFont, TextBrush, New PointF(100, 100))

        ' The brush, font and family are created on each paint, so they are released here each
        ' time.
        TextBrush.Dispose()
        ArtistFont.Dispose()
        StrAlbumTimes.Dispose()
    End Sub

#End Region 'Event Handlers

#End Region 'Private Methods


End Class
