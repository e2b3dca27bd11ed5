Imports Infragistics.Win.UltraWinTabbedMdi

''' <summary>
''' The part's start. The part holds the sample's base dialog, child and options forms and its
''' settings controls, but not the main dialog that derives from MainDialogBase and hosts them;
''' this is the least of it: an MDI parent with a tabbed MDI manager, two child documents, the
''' three settings controls on the manager's settings, and an Options menu item.
''' </summary>
Friend Class TabbedMdiDialog
    Inherits MainDialogBase

    Friend ReadOnly Manager As New UltraTabbedMdiManager()

    Public Sub New()
        Me.IsMdiContainer = True
        Me.Manager.MdiParent = Me

        Dim settings As New TabControl With {.Dock = DockStyle.Left, .Width = 450}
        Dim general As New TabbedMdiGeneralPropertiesControl With {.Manager = Me.Manager}
        Dim groups As New TabGroupSettingsControl With {.TabGroupSettings = Me.Manager.TabGroupSettings}
        Dim tabs As New TabSettingsControl With {.TabSettings = Me.Manager.TabSettings}
        For Each title In {"General Properties", "TabGroup Settings", "Tab Settings"}
            settings.TabPages.Add(New TabPage(title) With {.AutoScroll = True})
        Next
        settings.TabPages(0).Controls.Add(general)
        settings.TabPages(1).Controls.Add(groups)
        settings.TabPages(2).Controls.Add(tabs)
        Me.Controls.Add(settings)

        Dim menu As New MenuStrip()
        menu.Items.Add("Options", Nothing, AddressOf Me.ShowOptionsDialog)
        Me.Controls.Add(menu)
        Me.MainMenuStrip = menu
    End Sub

    Public Overrides ReadOnly Property ComponentName() As String
        Get
            Return "UltraTabbedMdiManager"
        End Get
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        For i = 1 To 2
            Dim child As New MdiChildForm With {.Text = "Document " & i, .MdiParent = Me}
            child.Show()
        Next
    End Sub

    ''' <summary>Shows the options dialog (one, owned by this form) with the manager in its property grid.</summary>
    Friend Sub ShowOptionsDialog(sender As Object, e As EventArgs)
        Dim dialog = Me.OwnedForms.OfType(Of OptionsDialog)().FirstOrDefault()
        If dialog Is Nothing Then
            dialog = New OptionsDialog With {.Owner = Me}
            dialog.propertyGridTabbedMdi.SelectedObject = Me.Manager
        End If
        dialog.Show()
    End Sub
End Class
