<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddWordDialog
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

    Friend WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbNewWord As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btOK As Infragistics.Win.Misc.UltraButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddWordDialog))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.tbNewWord = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btCancel = New Infragistics.Win.Misc.UltraButton
        Me.btOK = New Infragistics.Win.Misc.UltraButton
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.tbNewWord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel1)
        Me.ultraGroupBox1.Controls.Add(Me.tbNewWord)
        Me.ultraGroupBox1.Controls.Add(Me.btCancel)
        Me.ultraGroupBox1.Controls.Add(Me.btOK)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        Me.ultraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.ultraLabel1.Appearance = Appearance1
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'tbNewWord
        '
        resources.ApplyResources(Me.tbNewWord, "tbNewWord")
        Me.tbNewWord.Name = "tbNewWord"
        '
        'btCancel
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.btCancel.Appearance = Appearance2
        Me.btCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btCancel, "btCancel")
        Me.btCancel.Name = "btCancel"
        '
        'btOK
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.btOK.Appearance = Appearance3
        Me.btOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btOK, "btOK")
        Me.btOK.Name = "btOK"
        '
        'AddWordDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddWordDialog"
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.tbNewWord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
