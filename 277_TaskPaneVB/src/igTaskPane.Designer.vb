Partial Class igTaskPane
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents explorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(igTaskPane))
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.explorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        CType(Me.explorerBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imageList1
        '
        Me.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'explorerBar
        '
        Me.explorerBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.explorerBar.Name = "explorerBar"
        Me.explorerBar.Size = New System.Drawing.Size(216, 376)
        Me.explorerBar.TabIndex = 1
        '
        'igTaskPane
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.explorerBar})
        Me.Name = "igTaskPane"
        Me.Size = New System.Drawing.Size(216, 376)
        CType(Me.explorerBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
