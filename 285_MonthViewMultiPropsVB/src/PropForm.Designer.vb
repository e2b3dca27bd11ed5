Partial Class PropForm
    Inherits System.Windows.Forms.Form

#Region "Dispose"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Windows Form Designer generated code"
    Friend WithEvents menuItemSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents menuItemView As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemViewToolBar As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemViewDescription As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemReset As System.Windows.Forms.MenuItem
    Friend WithEvents propertyGridAppearance As System.Windows.Forms.PropertyGrid

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PropForm))
        Me.menuItemSeparator = New System.Windows.Forms.MenuItem
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.menuItemView = New System.Windows.Forms.MenuItem
        Me.menuItemViewToolBar = New System.Windows.Forms.MenuItem
        Me.menuItemViewDescription = New System.Windows.Forms.MenuItem
        Me.menuItemReset = New System.Windows.Forms.MenuItem
        Me.propertyGridAppearance = New System.Windows.Forms.PropertyGrid
        Me.SuspendLayout()
        '
        'menuItemSeparator
        '
        Me.menuItemSeparator.Index = 2
        resources.ApplyResources(Me.menuItemSeparator, "menuItemSeparator")
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemView})
        '
        'menuItemView
        '
        Me.menuItemView.Index = 0
        Me.menuItemView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemViewToolBar, Me.menuItemViewDescription, Me.menuItemSeparator, Me.menuItemReset})
        resources.ApplyResources(Me.menuItemView, "menuItemView")
        '
        'menuItemViewToolBar
        '
        Me.menuItemViewToolBar.Checked = True
        Me.menuItemViewToolBar.Index = 0
        resources.ApplyResources(Me.menuItemViewToolBar, "menuItemViewToolBar")
        '
        'menuItemViewDescription
        '
        Me.menuItemViewDescription.Checked = True
        Me.menuItemViewDescription.Index = 1
        resources.ApplyResources(Me.menuItemViewDescription, "menuItemViewDescription")
        '
        'menuItemReset
        '
        resources.ApplyResources(Me.menuItemReset, "menuItemReset")
        Me.menuItemReset.Index = 3
        '
        'propertyGridAppearance
        '
        resources.ApplyResources(Me.propertyGridAppearance, "propertyGridAppearance")
        Me.propertyGridAppearance.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridAppearance.Name = "propertyGridAppearance"
        '
        'PropForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.propertyGridAppearance)
        Me.Menu = Me.mainMenu1
        Me.Name = "PropForm"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
