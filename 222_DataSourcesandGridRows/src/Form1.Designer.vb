Partial Public Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtBand As System.Windows.Forms.TextBox
    Friend WithEvents txtRowIndex As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerID As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastOrderDate As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderID As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeID As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblBand1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.txtBand = New System.Windows.Forms.TextBox
        Me.txtRowIndex = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.txtCustomerName = New System.Windows.Forms.TextBox
        Me.txtLastOrderDate = New System.Windows.Forms.TextBox
        Me.txtOrderID = New System.Windows.Forms.TextBox
        Me.txtEmployeeID = New System.Windows.Forms.TextBox
        Me.txtOrderDate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblBand1 = New System.Windows.Forms.Label
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 126)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(408, 376)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'txtBand
        '
        Me.txtBand.Location = New System.Drawing.Point(320, 8)
        Me.txtBand.Name = "txtBand"
        Me.txtBand.Size = New System.Drawing.Size(80, 20)
        Me.txtBand.TabIndex = 1
        Me.txtBand.Text = ""
        '
        'txtRowIndex
        '
        Me.txtRowIndex.Location = New System.Drawing.Point(320, 32)
        Me.txtRowIndex.Name = "txtRowIndex"
        Me.txtRowIndex.Size = New System.Drawing.Size(80, 20)
        Me.txtRowIndex.TabIndex = 2
        Me.txtRowIndex.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(248, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Band"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(248, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Row Index"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Location = New System.Drawing.Point(8, 24)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(112, 20)
        Me.txtCustomerID.TabIndex = 5
        Me.txtCustomerID.Text = ""
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(8, 56)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(112, 20)
        Me.txtCustomerName.TabIndex = 6
        Me.txtCustomerName.Text = ""
        '
        'txtLastOrderDate
        '
        Me.txtLastOrderDate.Location = New System.Drawing.Point(8, 88)
        Me.txtLastOrderDate.Name = "txtLastOrderDate"
        Me.txtLastOrderDate.Size = New System.Drawing.Size(112, 20)
        Me.txtLastOrderDate.TabIndex = 7
        Me.txtLastOrderDate.Text = ""
        '
        'txtOrderID
        '
        Me.txtOrderID.Location = New System.Drawing.Point(128, 24)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Size = New System.Drawing.Size(112, 20)
        Me.txtOrderID.TabIndex = 8
        Me.txtOrderID.Text = ""
        Me.txtOrderID.Visible = False
        '
        'txtEmployeeID
        '
        Me.txtEmployeeID.Location = New System.Drawing.Point(128, 56)
        Me.txtEmployeeID.Name = "txtEmployeeID"
        Me.txtEmployeeID.Size = New System.Drawing.Size(112, 20)
        Me.txtEmployeeID.TabIndex = 9
        Me.txtEmployeeID.Text = ""
        Me.txtEmployeeID.Visible = False
        '
        'txtOrderDate
        '
        Me.txtOrderDate.Location = New System.Drawing.Point(128, 88)
        Me.txtOrderDate.Name = "txtOrderDate"
        Me.txtOrderDate.Size = New System.Drawing.Size(112, 20)
        Me.txtOrderDate.TabIndex = 10
        Me.txtOrderDate.Text = ""
        Me.txtOrderDate.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Band 0"
        '
        'lblBand1
        '
        Me.lblBand1.Location = New System.Drawing.Point(128, 8)
        Me.lblBand1.Name = "lblBand1"
        Me.lblBand1.Size = New System.Drawing.Size(100, 16)
        Me.lblBand1.TabIndex = 12
        Me.lblBand1.Text = "Band 1"
        Me.lblBand1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 502)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblBand1, Me.Label3, Me.txtOrderDate, Me.txtEmployeeID, Me.txtOrderID, Me.txtLastOrderDate, Me.txtCustomerName, Me.txtCustomerID, Me.Label2, Me.Label1, Me.txtRowIndex, Me.txtBand, Me.UltraGrid1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Data Sources and Grid Rows"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
