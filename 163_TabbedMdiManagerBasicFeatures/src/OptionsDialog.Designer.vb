<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents propertyGridTabbedMdi As System.Windows.Forms.PropertyGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(OptionsDialog))
        Me.propertyGridTabbedMdi = New System.Windows.Forms.PropertyGrid()
        Me.SuspendLayout()
        '
        'propertyGridTabbedMdi
        '
        resources.ApplyResources(Me.propertyGridTabbedMdi, "propertyGridTabbedMdi")
        Me.propertyGridTabbedMdi.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridTabbedMdi.Name = "propertyGridTabbedMdi"
        Me.propertyGridTabbedMdi.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        '
        'OptionsDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.propertyGridTabbedMdi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsDialog"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub

End Class
