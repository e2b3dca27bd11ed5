<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeControl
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cbEditNotes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.gbNotes = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblPhone = New Infragistics.Win.Misc.UltraLabel()
        Me.lblExtension = New Infragistics.Win.Misc.UltraLabel()
        Me.tbNotes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.flowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblCity = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRegion = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCountry = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPostalCode = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAddress = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHireDate = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.gbContactInfo = New Infragistics.Win.Misc.UltraGroupBox()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.flowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlBackground = New Infragistics.Win.Misc.UltraPanel()
        CType(Me.cbEditNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        CType(Me.gbNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flowLayoutPanel3.SuspendLayout()
        CType(Me.gbContactInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tableLayoutPanel1.SuspendLayout()
        Me.flowLayoutPanel1.SuspendLayout()
        Me.pnlBackground.ClientArea.SuspendLayout()
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbEditNotes
        '
        Me.cbEditNotes.AutoSize = True
        Me.cbEditNotes.Dock = System.Windows.Forms.DockStyle.Right
        Me.cbEditNotes.Location = New System.Drawing.Point(274, 0)
        Me.cbEditNotes.Name = "cbEditNotes"
        Me.cbEditNotes.Size = New System.Drawing.Size(73, 21)
        Me.cbEditNotes.TabIndex = 14
        Me.cbEditNotes.Text = "Edit Notes"
        '
        'panel1
        '
        Me.panel1.AutoSize = True
        Me.panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableLayoutPanel1.SetColumnSpan(Me.panel1, 2)
        Me.panel1.Controls.Add(Me.gbNotes)
        Me.panel1.Controls.Add(Me.cbEditNotes)
        Me.panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel1.Location = New System.Drawing.Point(3, 129)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(347, 21)
        Me.panel1.TabIndex = 14
        '
        'gbNotes
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 11.0!
        Me.gbNotes.Appearance = Appearance1
        Me.gbNotes.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Me.gbNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbNotes.Location = New System.Drawing.Point(0, 0)
        Me.gbNotes.Name = "gbNotes"
        Me.gbNotes.Size = New System.Drawing.Size(274, 21)
        Me.gbNotes.TabIndex = 13
        Me.gbNotes.Text = "Notes"
        '
        'lblPhone
        '
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.lblPhone.Appearance = Appearance2
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(3, 3)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(45, 17)
        Me.lblPhone.TabIndex = 8
        Me.lblPhone.Text = "Phone"
        '
        'lblExtension
        '
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.lblExtension.Appearance = Appearance3
        Me.lblExtension.AutoSize = True
        Me.lblExtension.Location = New System.Drawing.Point(54, 3)
        Me.lblExtension.Name = "lblExtension"
        Me.lblExtension.Size = New System.Drawing.Size(65, 17)
        Me.lblExtension.TabIndex = 9
        Me.lblExtension.Text = "Extension"
        '
        'tbNotes
        '
        Me.tbNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tableLayoutPanel1.SetColumnSpan(Me.tbNotes, 2)
        Me.tbNotes.Location = New System.Drawing.Point(3, 156)
        Me.tbNotes.Multiline = True
        Me.tbNotes.Name = "tbNotes"
        Me.tbNotes.ReadOnly = True
        Me.tbNotes.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.tbNotes.Size = New System.Drawing.Size(347, 62)
        Me.tbNotes.TabIndex = 10
        '
        'flowLayoutPanel3
        '
        Me.flowLayoutPanel3.AutoSize = True
        Me.flowLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableLayoutPanel1.SetColumnSpan(Me.flowLayoutPanel3, 2)
        Me.flowLayoutPanel3.Controls.Add(Me.lblPhone)
        Me.flowLayoutPanel3.Controls.Add(Me.lblExtension)
        Me.flowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flowLayoutPanel3.Location = New System.Drawing.Point(0, 103)
        Me.flowLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.flowLayoutPanel3.Name = "flowLayoutPanel3"
        Me.flowLayoutPanel3.Size = New System.Drawing.Size(353, 23)
        Me.flowLayoutPanel3.TabIndex = 12
        '
        'lblCity
        '
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.lblCity.Appearance = Appearance4
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(3, 3)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(29, 17)
        Me.lblCity.TabIndex = 7
        Me.lblCity.Text = "City"
        '
        'lblRegion
        '
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.lblRegion.Appearance = Appearance5
        Me.lblRegion.AutoSize = True
        Me.lblRegion.Location = New System.Drawing.Point(38, 3)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Size = New System.Drawing.Size(49, 17)
        Me.lblRegion.TabIndex = 8
        Me.lblRegion.Text = "Region"
        '
        'lblCountry
        '
        Appearance6.FontData.SizeInPoints = 10.0!
        Me.lblCountry.Appearance = Appearance6
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(93, 3)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(53, 17)
        Me.lblCountry.TabIndex = 10
        Me.lblCountry.Text = "Country"
        '
        'lblPostalCode
        '
        Appearance7.FontData.SizeInPoints = 10.0!
        Me.lblPostalCode.Appearance = Appearance7
        Me.lblPostalCode.AutoSize = True
        Me.lblPostalCode.Location = New System.Drawing.Point(152, 3)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Size = New System.Drawing.Size(76, 17)
        Me.lblPostalCode.TabIndex = 9
        Me.lblPostalCode.Text = "PostalCode"
        '
        'lblAddress
        '
        Appearance8.FontData.SizeInPoints = 10.0!
        Me.lblAddress.Appearance = Appearance8
        Me.lblAddress.AutoSize = True
        Me.tableLayoutPanel1.SetColumnSpan(Me.lblAddress, 2)
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddress.Location = New System.Drawing.Point(3, 60)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(347, 17)
        Me.lblAddress.TabIndex = 6
        Me.lblAddress.Text = "Address"
        '
        'lblHireDate
        '
        Appearance9.FontData.SizeInPoints = 10.0!
        Me.lblHireDate.Appearance = Appearance9
        Me.lblHireDate.AutoSize = True
        Me.lblHireDate.Location = New System.Drawing.Point(179, 3)
        Me.lblHireDate.Name = "lblHireDate"
        Me.lblHireDate.Size = New System.Drawing.Size(59, 17)
        Me.lblHireDate.TabIndex = 5
        Me.lblHireDate.Text = "HireDate"
        '
        'lblTitle
        '
        Appearance10.FontData.SizeInPoints = 10.0!
        Me.lblTitle.Appearance = Appearance10
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(31, 17)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "Title"
        '
        'gbContactInfo
        '
        Me.gbContactInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.SizeInPoints = 11.0!
        Me.gbContactInfo.Appearance = Appearance11
        Me.gbContactInfo.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Me.tableLayoutPanel1.SetColumnSpan(Me.gbContactInfo, 2)
        Me.gbContactInfo.Location = New System.Drawing.Point(3, 33)
        Me.gbContactInfo.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.gbContactInfo.Name = "gbContactInfo"
        Me.gbContactInfo.Size = New System.Drawing.Size(347, 21)
        Me.gbContactInfo.TabIndex = 2
        Me.gbContactInfo.Text = "Contact Information"
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.ColumnCount = 2
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tableLayoutPanel1.Controls.Add(Me.lblAddress, 0, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.lblHireDate, 1, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.gbContactInfo, 0, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.flowLayoutPanel1, 0, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.tbNotes, 0, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.flowLayoutPanel3, 0, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.panel1, 0, 5)
        Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        Me.tableLayoutPanel1.RowCount = 6
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanel1.Size = New System.Drawing.Size(353, 221)
        Me.tableLayoutPanel1.TabIndex = 1
        '
        'flowLayoutPanel1
        '
        Me.flowLayoutPanel1.AutoSize = True
        Me.flowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tableLayoutPanel1.SetColumnSpan(Me.flowLayoutPanel1, 2)
        Me.flowLayoutPanel1.Controls.Add(Me.lblCity)
        Me.flowLayoutPanel1.Controls.Add(Me.lblRegion)
        Me.flowLayoutPanel1.Controls.Add(Me.lblCountry)
        Me.flowLayoutPanel1.Controls.Add(Me.lblPostalCode)
        Me.flowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flowLayoutPanel1.Location = New System.Drawing.Point(0, 80)
        Me.flowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.flowLayoutPanel1.Name = "flowLayoutPanel1"
        Me.flowLayoutPanel1.Size = New System.Drawing.Size(353, 23)
        Me.flowLayoutPanel1.TabIndex = 7
        '
        'pnlBackground
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.pnlBackground.Appearance = Appearance12
        '
        'pnlBackground.ClientArea
        '
        Me.pnlBackground.ClientArea.Controls.Add(Me.tableLayoutPanel1)
        Me.pnlBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBackground.Location = New System.Drawing.Point(0, 0)
        Me.pnlBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(353, 221)
        Me.pnlBackground.TabIndex = 1
        '
        'EmployeeControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlBackground)
        Me.Name = "EmployeeControl"
        Me.Size = New System.Drawing.Size(353, 221)
        CType(Me.cbEditNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.gbNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flowLayoutPanel3.ResumeLayout(False)
        Me.flowLayoutPanel3.PerformLayout()
        CType(Me.gbContactInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        Me.flowLayoutPanel1.ResumeLayout(False)
        Me.flowLayoutPanel1.PerformLayout()
        Me.pnlBackground.ClientArea.ResumeLayout(False)
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cbEditNotes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents panel1 As Panel
    Private WithEvents tableLayoutPanel1 As TableLayoutPanel
    Private WithEvents lblAddress As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblHireDate As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTitle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbContactInfo As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents flowLayoutPanel1 As FlowLayoutPanel
    Private WithEvents lblCity As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblRegion As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblCountry As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPostalCode As Infragistics.Win.Misc.UltraLabel
    Private WithEvents tbNotes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents flowLayoutPanel3 As FlowLayoutPanel
    Private WithEvents lblPhone As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblExtension As Infragistics.Win.Misc.UltraLabel
    Private WithEvents gbNotes As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents pnlBackground As Infragistics.Win.Misc.UltraPanel
End Class
