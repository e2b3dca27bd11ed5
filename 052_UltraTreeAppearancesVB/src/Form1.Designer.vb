Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DisplayTree As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents AppearanceTree As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents DisplayTreeContextMenu As System.Windows.Forms.ContextMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.AppearanceTree = New Infragistics.Win.UltraWinTree.UltraTree
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DisplayTree = New Infragistics.Win.UltraWinTree.UltraTree
        Me.DisplayTreeContextMenu = New System.Windows.Forms.ContextMenu
        CType(Me.AppearanceTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AppearanceTree
        '
        resources.ApplyResources(Me.AppearanceTree, "AppearanceTree")
        Me.AppearanceTree.Name = "AppearanceTree"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'DisplayTree
        '
        resources.ApplyResources(Me.DisplayTree, "DisplayTree")
        Me.DisplayTree.ContextMenu = Me.DisplayTreeContextMenu
        Me.DisplayTree.Name = "DisplayTree"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.DisplayTree)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AppearanceTree)
        Me.Name = "Form1"
        CType(Me.AppearanceTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
