<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddressControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddressControl))
        Me.lblZip = New Infragistics.Win.Misc.UltraLabel()
        Me.lblState = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCity = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStreetAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZip = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtState = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCity = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtStreetAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.txtZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreetAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblZip
        '
        resources.ApplyResources(Me.lblZip, "lblZip")
        Me.lblZip.Name = "lblZip"
        '
        'lblState
        '
        resources.ApplyResources(Me.lblState, "lblState")
        Me.lblState.Name = "lblState"
        '
        'lblCity
        '
        resources.ApplyResources(Me.lblCity, "lblCity")
        Me.lblCity.Name = "lblCity"
        '
        'lblStreetAddress
        '
        resources.ApplyResources(Me.lblStreetAddress, "lblStreetAddress")
        Me.lblStreetAddress.Name = "lblStreetAddress"
        '
        'txtZip
        '
        resources.ApplyResources(Me.txtZip, "txtZip")
        Me.txtZip.Name = "txtZip"
        '
        'txtState
        '
        resources.ApplyResources(Me.txtState, "txtState")
        Me.txtState.Name = "txtState"
        '
        'txtCity
        '
        resources.ApplyResources(Me.txtCity, "txtCity")
        Me.txtCity.Name = "txtCity"
        '
        'txtStreetAddress
        '
        resources.ApplyResources(Me.txtStreetAddress, "txtStreetAddress")
        Me.txtStreetAddress.Name = "txtStreetAddress"
        '
        'AddressControl
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblStreetAddress)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtStreetAddress)
        Me.Name = "AddressControl"
        CType(Me.txtZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreetAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lblZip As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblState As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblCity As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblStreetAddress As Infragistics.Win.Misc.UltraLabel
    Private WithEvents txtZip As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents txtState As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents txtCity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents txtStreetAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
