Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' The forms' own texts (5.2's notes, View Styles' colour and card boxes, Data Error Info's note, Home's welcome)
' are plain texts, not their control's name split into words ("Double Click Events Note", "Color1", "Band0 Card View", "Label1").
Public Class MoreTextsTests

    <Fact>
    Public Sub MendedFormsShowPlainTextsInsteadOfControlNames()
        Dim explorer As frmMain = NewExplorer()
        Try
            explorer.Show()
            Application.DoEvents()
            AssertShownPlain(explorer.MdiChildren.OfType(Of frmHome)().Single(), "UltraLabel1")
            AssertShownPlain(OpenSample(Of frmDataErrorInfo)(explorer, "DataErrorInfo", New List(Of String)), "ultraLabel1")

            Dim styles As frmViewStyles = OpenSample(Of frmViewStyles)(explorer, "ViewStyles", New List(Of String))
            For Each name As String In {"btnColor1", "btnColor2", "btnColor3", "btnColor4", "chkBand0CardView", "chkBand1CardView", "chkBand2CardView"}
                Assert.NotEqual(NameWords(name), Field(Of Control)(styles, name).Text)
            Next

            ' Each tab of 5.2 puts its own panel into the control panel; its note is shown beside the panel's settings.
            Dim misc As frm52MiscFeatures = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", New List(Of String))
            Dim notes As New List(Of String)
            For Each tab As UltraTab In misc.tabControl.Tabs
                misc.tabControl.SelectedTab = tab
                Application.DoEvents()
                For Each note As Control In AllControls(misc.grpBoxControlPanel).Where(Function(c) c.Name.EndsWith("_Note"))
                    AssertShownPlain(misc, note.Name)
                    notes.Add(note.Name)
                Next
            Next
            Assert.Equal(8, notes.Distinct().Count())
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>The control's text isn't its name in words, and the control lies wholly inside the form's client area.</summary>
    Private Shared Sub AssertShownPlain(ByVal form As Form, ByVal name As String)
        Dim c As Control = AllControls(form).First(Function(x) x.Name = name)
        Assert.True(c.Visible, name)
        Assert.NotEqual(NameWords(name), c.Text)
        Assert.True(c.Text.Length > 20, c.Text)
        Dim bounds As Rectangle = form.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))
        Assert.True(form.ClientRectangle.Contains(bounds), name & " at " & bounds.ToString() & " in " & form.ClientSize.ToString())
    End Sub

    ''' <summary>"lblDoubleClickEvents_Note" → "Double Click Events Note", "btnColor1" → "Color1", "UltraLabel1" → "Label1".</summary>
    Private Shared Function NameWords(ByVal name As String) As String
        Return Regex.Replace(Regex.Replace(name, "^(lbl|btn|chk|[Uu]ltra)", ""), "(?<=[a-z0-9])(?=[A-Z])|_", " ").Trim()
    End Function

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each inner As Control In AllControls(c)
                Yield inner
            Next
        Next
    End Function

End Class
