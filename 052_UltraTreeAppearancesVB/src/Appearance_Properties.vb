''' <summary>
''' A form holding the PropertyGrid that edits an Infragistics.Win.Appearance. Form1 sets the
''' grid's SelectedObject to the appearance to edit.
''' </summary>
Public Class Appearance_Properties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Placed and sized from the form's resources. The grid edits the object it is given directly,
    ''' not a copy of it.
    ''' </summary>
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal also disposes the child controls, including the grid.
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Appearance_Properties))
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid
        Me.SuspendLayout()
        '
        'PropertyGrid1
        '
        resources.ApplyResources(Me.PropertyGrid1, "PropertyGrid1")
        Me.PropertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.PropertyGrid1.Name = "PropertyGrid1"
        '
        'Appearance_Properties
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.PropertyGrid1)
        Me.Name = "Appearance_Properties"
        Me.ResumeLayout(False)
    End Sub

End Class
