' On load, the form fills one 25-item collection with random values and binds four sparklines to
' it, so all four show the same series. The start button creates a 100 ms timer. Each tick appends
' a new random value and drops the oldest, so the series scrolls and keeps 25 items. Stop pauses
' the timer, and closing the form stops, unhooks and disposes it. The constructor applies an
' optional theme before the controls are built, then sets the caption and sample text from
' resources.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDockManager
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Extension
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.DataVisualization
Imports System.Drawing

Public Class SampleForm

#Region "DataBinding"
    ''' <summary>
    ''' Stays Nothing until the first start, and each later start replaces it.
    ''' </summary>
    Private _timer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Shared by the sparklines and the tick handler, and created in Load before any tick can run.
    ''' </summary>
    Private randomData As TestData

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim rnd As System.Random = New Random
        randomData = New TestData()
        ' The upper bound of Next is exclusive, so each starting value lies between 1 and 49.
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(1, 50)})

        ' All four controls get the same collection object rather than separate copies of the
        ' data.
        UltraSparkline1.DataSource = randomData
        UltraSparkline2.DataSource = randomData
        UltraSparkline3.DataSource = randomData
        UltraSparkline4.DataSource = randomData
    End Sub

    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click
        ' Acts only when no timer is running, so repeated clicks never stack timers. A stopped
        ' timer is unhooked and disposed before a new one takes its place.
        If _timer Is Nothing OrElse Not _timer.Enabled Then
            If _timer IsNot Nothing Then
                RemoveHandler _timer.Tick, AddressOf _timer_Tick
                _timer.Dispose()
            End If
            _timer = New System.Windows.Forms.Timer()
            ' This gives about ten updates each second.
            _timer.Interval = 100
            AddHandler _timer.Tick, AddressOf _timer_Tick
            _timer.Start()
        End If
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        ' The stopped timer is kept, so the next start finds it disabled and replaces it.
        If _timer IsNot Nothing AndAlso _timer.Enabled = True Then
            _timer.Stop()
        End If
    End Sub

    Private Sub SampleForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The handler is removed before disposal, and the field is cleared so later clicks see no
        ' timer.
        If _timer IsNot Nothing Then
            _timer.Stop()
            RemoveHandler _timer.Tick, AddressOf _timer_Tick
            _timer.Dispose()
            _timer = Nothing
        End If
    End Sub

    Private Sub _timer_Tick(sender As Object, e As EventArgs)
        Dim rnd As System.Random = New Random

        ' Live values range from -5 to 44, so they can drop below the starting range. The add
        ' comes before the remove, so the count goes from 25 to 26 and back to 25.
        randomData.Add(New TestDataItem() With {.Value = rnd.Next(-5, 45)})
        randomData.RemoveAt(0)
    End Sub

#End Region

#Region "Initialize Form"

    Public Sub New()
        ' The theme is loaded before InitializeComponent, so the style is in place when the
        ' controls are built. If no stream comes back, the default appearance is used.
        Dim themeStream As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        If (themeStream IsNot Nothing) Then
            StyleManager.Load(themeStream)
            themeStream.Dispose()
        End If
        InitializeComponent()
        ' This must follow InitializeComponent, because it reads controls that InitializeComponent
        ' creates.
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
    End Sub

#End Region

End Class
