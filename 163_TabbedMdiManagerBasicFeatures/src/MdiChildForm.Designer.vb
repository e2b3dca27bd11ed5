<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiChildForm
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

    Friend WithEvents rtbMain As System.Windows.Forms.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(MdiChildForm))
        Me.rtbMain = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtbMain
        '
        resources.ApplyResources(Me.rtbMain, "rtbMain")
        Me.rtbMain.Name = "rtbMain"
        '
        'MdiChildForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.rtbMain)
        Me.Name = "MdiChildForm"
        Me.ResumeLayout(False)

    End Sub


End Class
