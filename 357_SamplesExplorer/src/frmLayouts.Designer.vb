Namespace SamplesExplorer
Partial Class frmLayouts

#Region " Windows Form Designer generated code "

    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkEnableAlphaBlending As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents gridOne As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents gridTwo As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdSwap As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmLayouts))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdSwap = New System.Windows.Forms.Button()
        Me.chkEnableAlphaBlending = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.gridOne = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.gridTwo = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.gridOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdReset)
        Me.Panel1.Controls.Add(Me.cmdSwap)
        Me.Panel1.Controls.Add(Me.chkEnableAlphaBlending)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.btnTitle)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'cmdReset
        '
        resources.ApplyResources(Me.cmdReset, "cmdReset")
        Me.cmdReset.Name = "cmdReset"
        '
        'cmdSwap
        '
        resources.ApplyResources(Me.cmdSwap, "cmdSwap")
        Me.cmdSwap.Name = "cmdSwap"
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
        'gridOne
        '
        resources.ApplyResources(Me.gridOne, "gridOne")
        Me.gridOne.Name = "gridOne"
        '
        'gridTwo
        '
        resources.ApplyResources(Me.gridTwo, "gridTwo")
        Me.gridTwo.Name = "gridTwo"
        '
        'frmLayouts
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.gridTwo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gridOne)
        Me.Name = "frmLayouts"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridTwo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
End Namespace
