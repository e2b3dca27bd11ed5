' Builds a set of forbidden texts from the explorer's Resources keys plus the words Title and
' Description, then opens seven samples and walks every nested control's text on each. Each sample
' must show at least one text longer than 40 characters, taken as a real description, and none of
' its trimmed texts may equal a forbidden one, compared ignoring case.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Linq
Imports System.Resources
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports SamplesExplorer
Imports Xunit

' The samples' titles, descriptions and explanations are plain texts: none is a resource's own name split into words
' ("Frm52 Misc Features Double Click Events") or the bare words "Title" and "Description".
Public Class TextsTests

    <Fact>
    Public Sub Samples_ShowPlainTitlesAndDescriptions()
        Dim resources As New ResourceManager("SamplesExplorer.Resources", GetType(frmMain).Assembly)
        Dim nameWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {"Title", "Description"}
        For Each entry As DictionaryEntry In resources.GetResourceSet(CultureInfo.InvariantCulture, True, True)
            ' For example, frmSortDemo_Title loses its leading frm, gains a space at each
            ' lower-case-or-digit to capital step, and has its underscore turned into a space,
            ' giving Sort Demo Title.
            nameWords.Add(Regex.Replace(Regex.Replace(CStr(entry.Key), "^frm", ""), "(?<=[a-z0-9])(?=[A-Z])|_", " ").Trim())
        Next
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim samples As New Dictionary(Of String, Type) From {
                {"MiscFeatures52", GetType(frm52MiscFeatures)}, {"MiscFeatures53", GetType(frm53MiscFeatures)}, {"Filters", GetType(frmFilters)},
                {"ViewStyles", GetType(frmViewStyles)}, {"ColumnStyles", GetType(frmColumnStyles)}, {"ExcelExport", GetType(frmExcelExport)}, {"PrintDemo", GetType(frmPrintDemo)}}
            For Each sample As KeyValuePair(Of String, Type) In samples
                OpenSample(Of Form)(explorer, sample.Key, New List(Of String))
                ' The form is found by type among the MDI children, and Single fails if that type
                ' is open twice or not at all.
                Dim form As Form = explorer.MdiChildren.Single(Function(f) f.GetType() Is sample.Value)
                Dim texts As List(Of String) = AllTexts(form).ToList()
                Assert.True(texts.Any(Function(t) t.Length > 40), String.Join(" | ", texts))
                Assert.DoesNotContain(texts, Function(t) nameWords.Contains(t))
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

    Private Shared Iterator Function AllTexts(ByVal parent As Control) As IEnumerable(Of String)
        For Each c As Control In parent.Controls
            If c.Text.Length > 0 Then Yield c.Text.Trim()
            For Each t As String In AllTexts(c)
                Yield t
            Next
        Next
    End Function

End Class
