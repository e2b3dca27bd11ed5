<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActiveRental
    Inherits System.Windows.Forms.Form

    'Dispose Method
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActiveRental))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ulbRentals = New Infragistics.Win.UltraWinListBar.UltraListBar()
        Me.spltLeft = New System.Windows.Forms.Splitter()
        Me.rtbContent = New System.Windows.Forms.RichTextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ulbServices = New Infragistics.Win.UltraWinListBar.UltraListBar()
        Me.largeImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.smallImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.spltMain = New System.Windows.Forms.Splitter()
        Me.spltTop = New System.Windows.Forms.Splitter()
        CType(Me.ulbRentals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ulbServices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'ulbRentals
        '
        resources.ApplyResources(Me.ulbRentals, "ulbRentals")
        Me.ulbRentals.Name = "ulbRentals"
        '
        'spltLeft
        '
        resources.ApplyResources(Me.spltLeft, "spltLeft")
        Me.spltLeft.Name = "spltLeft"
        Me.spltLeft.TabStop = False
        '
        'rtbContent
        '
        Me.rtbContent.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.rtbContent, "rtbContent")
        Me.rtbContent.Name = "rtbContent"
        '
        'lblTitle
        '
        resources.ApplyResources(Me.lblTitle, "lblTitle")
        Me.lblTitle.Name = "lblTitle"
        '
        'ulbServices
        '
        resources.ApplyResources(Me.ulbServices, "ulbServices")
        Me.ulbServices.LargeImageList = Me.largeImageList
        Me.ulbServices.Name = "ulbServices"
        Me.ulbServices.SmallImageList = Me.smallImageList
        '
        'largeImageList
        '
        Me.largeImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.largeImageList, "largeImageList")
        Me.largeImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'smallImageList
        '
        Me.smallImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.smallImageList, "smallImageList")
        Me.smallImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'spltMain
        '
        resources.ApplyResources(Me.spltMain, "spltMain")
        Me.spltMain.Name = "spltMain"
        Me.spltMain.TabStop = False
        '
        'spltTop
        '
        resources.ApplyResources(Me.spltTop, "spltTop")
        Me.spltTop.Name = "spltTop"
        Me.spltTop.TabStop = False
        '
        'frmActiveRental
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.rtbContent)
        Me.Controls.Add(Me.spltMain)
        Me.Controls.Add(Me.ulbServices)
        Me.Controls.Add(Me.spltLeft)
        Me.Controls.Add(Me.ulbRentals)
        Me.Controls.Add(Me.spltTop)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "frmActiveRental"
        CType(Me.ulbRentals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ulbServices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents spltLeft As System.Windows.Forms.Splitter
    Friend WithEvents spltTop As System.Windows.Forms.Splitter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ulbRentals As Infragistics.Win.UltraWinListBar.UltraListBar
    Friend WithEvents ulbServices As Infragistics.Win.UltraWinListBar.UltraListBar
    Friend WithEvents spltMain As System.Windows.Forms.Splitter
    Friend WithEvents rtbContent As System.Windows.Forms.RichTextBox
    Friend WithEvents largeImageList As System.Windows.Forms.ImageList
    Friend WithEvents smallImageList As System.Windows.Forms.ImageList

End Class
