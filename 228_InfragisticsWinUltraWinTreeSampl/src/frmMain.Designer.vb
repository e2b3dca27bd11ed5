<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.ultraTree1 = New UltraTree()
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.pnlRightBottom = New System.Windows.Forms.Panel
        Me.ultraListView1 = New Infragistics.Win.UltraWinListView.UltraListView
        Me.splitter2 = New System.Windows.Forms.Splitter
        Me.pnlRightTop = New System.Windows.Forms.Panel
        Me.lblFileFilter = New System.Windows.Forms.Label
        Me.cboFileNameFilter = New System.Windows.Forms.ComboBox
        Me.pnlLeft.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        Me.pnlRightBottom.SuspendLayout()
        CType(Me.ultraListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRightTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.ultraTree1)
        resources.ApplyResources(Me.pnlLeft, "pnlLeft")
        Me.pnlLeft.Name = "pnlLeft"
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        '
        'splitter1
        '
        Me.splitter1.BackColor = System.Drawing.SystemColors.ControlDark
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'pnlRight
        '
        Me.pnlRight.Controls.Add(Me.pnlRightBottom)
        Me.pnlRight.Controls.Add(Me.splitter2)
        Me.pnlRight.Controls.Add(Me.pnlRightTop)
        resources.ApplyResources(Me.pnlRight, "pnlRight")
        Me.pnlRight.Name = "pnlRight"
        '
        'pnlRightBottom
        '
        Me.pnlRightBottom.Controls.Add(Me.ultraListView1)
        resources.ApplyResources(Me.pnlRightBottom, "pnlRightBottom")
        Me.pnlRightBottom.Name = "pnlRightBottom"
        '
        'ultraListView1
        '
        resources.ApplyResources(Me.ultraListView1, "ultraListView1")
        Me.ultraListView1.Name = "ultraListView1"
        '
        'splitter2
        '
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'pnlRightTop
        '
        Me.pnlRightTop.Controls.Add(Me.lblFileFilter)
        Me.pnlRightTop.Controls.Add(Me.cboFileNameFilter)
        resources.ApplyResources(Me.pnlRightTop, "pnlRightTop")
        Me.pnlRightTop.Name = "pnlRightTop"
        '
        'lblFileFilter
        '
        resources.ApplyResources(Me.lblFileFilter, "lblFileFilter")
        Me.lblFileFilter.Name = "lblFileFilter"
        '
        'cboFileNameFilter
        '
        resources.ApplyResources(Me.cboFileNameFilter, "cboFileNameFilter")
        Me.cboFileNameFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFileNameFilter.FormattingEnabled = True
        Me.cboFileNameFilter.Name = "cboFileNameFilter"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Name = "frmMain"
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlRightBottom.ResumeLayout(False)
        CType(Me.ultraListView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRightTop.ResumeLayout(False)
        Me.pnlRightTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents pnlLeft As System.Windows.Forms.Panel
    Private WithEvents ultraTree1 As UltraTree
    Private WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents splitter2 As System.Windows.Forms.Splitter
    Private WithEvents pnlRightTop As System.Windows.Forms.Panel
    Private WithEvents lblFileFilter As System.Windows.Forms.Label
    Private WithEvents cboFileNameFilter As System.Windows.Forms.ComboBox
    Friend WithEvents pnlRightBottom As System.Windows.Forms.Panel
    Private WithEvents ultraListView1 As Infragistics.Win.UltraWinListView.UltraListView
End Class
