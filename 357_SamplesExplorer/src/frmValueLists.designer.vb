Namespace SamplesExplorer
Partial Class frmValueLists
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridValueLists As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents chkUseValueLists As System.Windows.Forms.CheckBox
    Friend WithEvents imgSpaceLines As System.Windows.Forms.ImageList
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValueLists))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkUseValueLists = New System.Windows.Forms.CheckBox()
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.gridValueLists = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.imgSpaceLines = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.gridValueLists, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.chkUseValueLists)
        Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        Me.Panel1.Name = "Panel1"
        '
        'chkUseValueLists
        '
        resources.ApplyResources(Me.chkUseValueLists, "chkUseValueLists")
        Me.chkUseValueLists.Name = "chkUseValueLists"
        '
        'chkEnableAlphaBlending
        '
        resources.ApplyResources(Me.chkEnableAlphaBlending, "chkEnableAlphaBlending")
        Me.chkEnableAlphaBlending.Name = "chkEnableAlphaBlending"
        '
        'lblDescription
        '
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'btnTitle
        '
        resources.ApplyResources(Me.btnTitle, "btnTitle")
        Me.btnTitle.Name = "btnTitle"
        '
        'gridValueLists
        '
        resources.ApplyResources(Me.gridValueLists, "gridValueLists")
        Me.gridValueLists.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridValueLists.Name = "gridValueLists"
        '
        'imgSpaceLines
        '
        Me.imgSpaceLines.ImageStream = CType(resources.GetObject("imgSpaceLines.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSpaceLines.TransparentColor = System.Drawing.Color.Black
        Me.imgSpaceLines.Images.SetKeyName(0, "")
        Me.imgSpaceLines.Images.SetKeyName(1, "")
        Me.imgSpaceLines.Images.SetKeyName(2, "")
        Me.imgSpaceLines.Images.SetKeyName(3, "")
        Me.imgSpaceLines.Images.SetKeyName(4, "")
        Me.imgSpaceLines.Images.SetKeyName(5, "")
        '
        'frmValueLists
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.gridValueLists)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmValueLists"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridValueLists, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
