' Opens View Styles and Custom Drawing in the explorer and checks their layout by bounds alone.
' Named controls must lie within the form's client rectangle, and the description label and slider
' must lie within Panel1's client rectangle. The width check first confirms that the View Styles
' client area is narrower than 900 pixels, so the containment checks are made at that narrow size.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports SamplesExplorer
Imports Xunit

' View Styles' bottom row and Custom Drawing's description and slider lie inside the sample's tab.
Public Class TabLayoutFitTests

    <Fact>
    Public Sub ViewStylesAndCustomDrawingControlsLieInsideTheirTab()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim views As frmViewStyles = OpenSample(Of frmViewStyles)(explorer, "ViewStyles", New List(Of String))
            Assert.True(views.ClientSize.Width < 900)
            For Each name As String In {"chkAlphaBlend", "btnColor4", "UltraGrid1"}
                ' Field reads the control by name through its property or field; the name is also
                ' the assertion message, so a failure says which control sticks out.
                Assert.True(views.ClientRectangle.Contains(Field(Of Control)(views, name).Bounds), name)
            Next

            Dim drawing As frmCustomDrawing = OpenSample(Of frmCustomDrawing)(explorer, "CustomDrawing", New List(Of String))
            Dim panel As Panel = Field(Of Panel)(drawing, "Panel1")
            Assert.True(drawing.ClientRectangle.Contains(panel.Bounds))
            Dim track As TrackBar = Field(Of TrackBar)(drawing, "TrackBar1")
            Assert.True(panel.ClientRectangle.Contains(Field(Of Label)(drawing, "lblDescription").Bounds))
            Assert.True(panel.ClientRectangle.Contains(track.Bounds))
            ' The Hide Cursor box no longer covers the slider.
            Assert.False(track.Bounds.IntersectsWith(Field(Of CheckBox)(drawing, "chkHideCursor").Bounds))
        Finally
            explorer.Dispose()
        End Try
    End Sub
End Class
