''' <summary>
''' The part holds VB copies of several samples' forms but no main form: the start lists them, one button each.
''' </summary>
Friend Module Launcher

    Friend Function CreateLauncher() As Form
        Dim launcherForm As New Form With {.Text = "Infragistics Samples", .ClientSize = New Size(260, 300)}
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        For Each formType As Type In New Type() {GetType(MdiForm), GetType(RTFDocumentForm), GetType(WhiteBoardForm), GetType(GanttView), GetType(PrintGanttView), GetType(DataBinding), GetType(ErrorDialogWindow), GetType(AppearancePicker), GetType(MenuControl), GetType(TrackBarWithLabel)}
            Dim button As New Button With {.Text = formType.Name, .Name = formType.Name, .Width = 240}
            Dim shownType As Type = formType
            AddHandler button.Click, Sub(sender, e) ShowPiece(shownType, launcherForm)
            buttons.Controls.Add(button)
        Next
        launcherForm.Controls.Add(buttons)
        Return launcherForm
    End Function

    ' A user control is shown on a form of its own.
    Friend Function ShowPiece(pieceType As Type, owner As Form) As Form
        Dim piece As Control = CType(Activator.CreateInstance(pieceType), Control)
        Dim shown As Form = TryCast(piece, Form)
        If TypeOf piece Is RTFDocumentForm OrElse TypeOf piece Is WhiteBoardForm Then
            ' The document forms save into their MDI parent's recent-files list: 287's MainForm hosts them.
            Dim main As New DocumentHost()
            main.Show(owner)
            shown.MdiParent = main
            shown.Show()
            Return shown
        End If
        If TypeOf piece Is ErrorDialogWindow Then
            ' A dialog, as 028 opens it: its OK and Cancel buttons close it through their DialogResult.
            shown.ShowDialog(owner)
            shown.Dispose()
            Return shown
        End If
        If TypeOf piece Is AppearancePicker Then
            ' Opened as 354 opens it: ShowMe puts the appearance to edit in its grid and names it in the caption.
            shown.Owner = owner
            CType(piece, AppearancePicker).ShowMe(New Infragistics.Win.Appearance(), "Appearance")
            Return shown
        End If
        If shown Is Nothing Then
            shown = New Form With {.Text = pieceType.Name, .ClientSize = New Size(800, 600)}
            piece.Dock = DockStyle.Fill
            shown.Controls.Add(piece)
        End If
        shown.Show(owner)
        Return shown
    End Function

    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(CreateLauncher())
    End Sub

End Module

''' <summary>
''' 287's MainForm as the document forms' MDI parent. Its closing stores the tabs of its own document types only, so
''' this part's documents close first.
''' </summary>
Friend Class DocumentHost
    Inherits MainForm

    Protected Overrides Sub OnClosing(e As System.ComponentModel.CancelEventArgs)
        For Each child As Form In Me.MdiChildren
            If child.GetType().Assembly Is GetType(DocumentHost).Assembly Then child.Close()
        Next
        MyBase.OnClosing(e)
    End Sub
End Class
