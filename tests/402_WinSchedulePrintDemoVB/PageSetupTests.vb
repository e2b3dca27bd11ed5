Imports System.Reflection
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinSchedule
Imports WinSchedule_Print_Demo_VB
Imports Xunit

' A style's page setup closed with OK is saved, so the style's later previews use it (also after another
' style was previewed), and resetting the style brings back its default page.
Public Class PageSetupTests

    ' Hands the next modal form to the action once it shows.
    Private Shared Sub WhenShown(action As Action(Of Form))
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then timer.Dispose() : action(dialog)
                               End Sub
        timer.Start()
    End Sub

    ' Previews the style of the view the tool shows; whether its first page lies on its side.
    Private Shared Function PreviewsLandscape(child As CalendarInfoDialog, viewTool As String) As Boolean
        Dim landscape As Boolean
        PrintDemoTests.ClickTool(child, viewTool)
        WhenShown(Sub(preview)
                      Dim page = DirectCast(GetType(UltraPrintPreviewDialog).GetField("pages", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(preview), List(Of Image))(0)
                      landscape = page.Width > page.Height
                      preview.Close()
                  End Sub)
        PrintDemoTests.ClickTool(child, "CalendarPrintPreview")
        Return landscape
    End Function

    <Fact>
    Public Sub WeeklySetToLandscape_PreviewsLandscapeAfterAnotherStyle_AndPortraitAfterReset()
        Utilities.DeleteSavedPrintStyleSettings(SchedulePrintStyle.Weekly)
        Try
            PrintDemoTests.Run(
                Sub(main, child)
                    WhenShown(Sub(setup)
                                  ' What the dialog's Page... button sets.
                                  DirectCast(setup, UltraPageSetup).PrintDocument.DefaultPageSettings.Landscape = True
                                  DirectCast(setup, UltraPageSetup).OkButton.PerformClick()
                              End Sub)
                    PrintDemoTests.ClickTool(child, "PageSetupWeeklyStyle")
                    Assert.False(PreviewsLandscape(child, "CalendarSingleDay"))
                    Assert.True(PreviewsLandscape(child, "CalendarWeek"))
                    ' What the Define Print Styles dialog's Reset does.
                    Utilities.DeleteSavedPrintStyleSettings(SchedulePrintStyle.Weekly)
                    Assert.False(PreviewsLandscape(child, "CalendarWeek"))
                End Sub)
        Finally
            Utilities.DeleteSavedPrintStyleSettings(SchedulePrintStyle.Weekly)
        End Try
    End Sub

End Class
