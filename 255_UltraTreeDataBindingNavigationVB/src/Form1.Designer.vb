Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.uddSpacePorts = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.splitter1 = New System.Windows.Forms.Splitter()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.panel3 = New System.Windows.Forms.Panel()
        Me.splitter2 = New System.Windows.Forms.Splitter()
        Me.panel4 = New System.Windows.Forms.Panel()
        Me.txtTicket = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtClass = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTicket = New Infragistics.Win.Misc.UltraLabel()
        Me.lblClass = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWindowSeat = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtSeat = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtRow = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblSeat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtFirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblLastName = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFirstName = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTreePassengers = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraTreeFlights = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.panel1.SuspendLayout()
        CType(Me.uddSpacePorts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        CType(Me.txtTicket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWindowSeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTreePassengers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTreeFlights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.uddSpacePorts)
        Me.panel1.Controls.Add(Me.splitter1)
        Me.panel1.Controls.Add(Me.panel2)
        Me.panel1.Controls.Add(Me.ultraTreeFlights)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'uddSpacePorts
        '
        resources.ApplyResources(Me.uddSpacePorts, "uddSpacePorts")
        Me.uddSpacePorts.Name = "uddSpacePorts"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.panel3)
        Me.panel2.Controls.Add(Me.ultraLabel2)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.splitter2)
        Me.panel3.Controls.Add(Me.panel4)
        Me.panel3.Controls.Add(Me.ultraTreePassengers)
        resources.ApplyResources(Me.panel3, "panel3")
        Me.panel3.Name = "panel3"
        '
        'splitter2
        '
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.txtTicket)
        Me.panel4.Controls.Add(Me.txtClass)
        Me.panel4.Controls.Add(Me.lblTicket)
        Me.panel4.Controls.Add(Me.lblClass)
        Me.panel4.Controls.Add(Me.chkWindowSeat)
        Me.panel4.Controls.Add(Me.txtSeat)
        Me.panel4.Controls.Add(Me.txtRow)
        Me.panel4.Controls.Add(Me.lblSeat)
        Me.panel4.Controls.Add(Me.txtLastName)
        Me.panel4.Controls.Add(Me.txtFirstName)
        Me.panel4.Controls.Add(Me.lblLastName)
        Me.panel4.Controls.Add(Me.lblFirstName)
        Me.panel4.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.panel4, "panel4")
        Me.panel4.Name = "panel4"
        '
        'txtTicket
        '
        resources.ApplyResources(Me.txtTicket, "txtTicket")
        Me.txtTicket.Name = "txtTicket"
        '
        'txtClass
        '
        resources.ApplyResources(Me.txtClass, "txtClass")
        Me.txtClass.Name = "txtClass"
        '
        'lblTicket
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblTicket.Appearance = Appearance1
        resources.ApplyResources(Me.lblTicket, "lblTicket")
        Me.lblTicket.Name = "lblTicket"
        '
        'lblClass
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance2.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblClass.Appearance = Appearance2
        resources.ApplyResources(Me.lblClass, "lblClass")
        Me.lblClass.Name = "lblClass"
        '
        'chkWindowSeat
        '
        resources.ApplyResources(Me.chkWindowSeat, "chkWindowSeat")
        Me.chkWindowSeat.Name = "chkWindowSeat"
        '
        'txtSeat
        '
        resources.ApplyResources(Me.txtSeat, "txtSeat")
        Me.txtSeat.Name = "txtSeat"
        '
        'txtRow
        '
        resources.ApplyResources(Me.txtRow, "txtRow")
        Me.txtRow.Name = "txtRow"
        '
        'lblSeat
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.FontData.BoldAsString = resources.GetString("resource.BoldAsString2")
        Appearance3.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints2"), Single)
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblSeat.Appearance = Appearance3
        resources.ApplyResources(Me.lblSeat, "lblSeat")
        Me.lblSeat.Name = "lblSeat"
        '
        'txtLastName
        '
        resources.ApplyResources(Me.txtLastName, "txtLastName")
        Me.txtLastName.Name = "txtLastName"
        '
        'txtFirstName
        '
        resources.ApplyResources(Me.txtFirstName, "txtFirstName")
        Me.txtFirstName.Name = "txtFirstName"
        '
        'lblLastName
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.FontData.BoldAsString = resources.GetString("resource.BoldAsString3")
        Appearance4.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints3"), Single)
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblLastName.Appearance = Appearance4
        resources.ApplyResources(Me.lblLastName, "lblLastName")
        Me.lblLastName.Name = "lblLastName"
        '
        'lblFirstName
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.FontData.BoldAsString = resources.GetString("resource.BoldAsString4")
        Appearance5.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints4"), Single)
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblFirstName.Appearance = Appearance5
        resources.ApplyResources(Me.lblFirstName, "lblFirstName")
        Me.lblFirstName.Name = "lblFirstName"
        '
        'ultraLabel3
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.FontData.BoldAsString = resources.GetString("resource.BoldAsString5")
        Appearance6.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints5"), Single)
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraLabel3.Appearance = Appearance6
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'ultraTreePassengers
        '
        resources.ApplyResources(Me.ultraTreePassengers, "ultraTreePassengers")
        Me.ultraTreePassengers.Name = "ultraTreePassengers"
        '
        'ultraLabel2
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.FontData.BoldAsString = resources.GetString("resource.BoldAsString6")
        Appearance7.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints6"), Single)
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.ultraLabel2.Appearance = Appearance7
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ultraTreeFlights
        '
        resources.ApplyResources(Me.ultraTreeFlights, "ultraTreeFlights")
        Me.ultraTreeFlights.Name = "ultraTreeFlights"
        '
        'ultraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.FontData.BoldAsString = resources.GetString("resource.BoldAsString7")
        Appearance8.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints7"), Single)
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.ultraLabel1.Appearance = Appearance8
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Name = "Form1"
        Me.panel1.ResumeLayout(False)
        CType(Me.uddSpacePorts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        CType(Me.txtTicket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWindowSeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTreePassengers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTreeFlights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents uddSpacePorts As Infragistics.Win.UltraWinGrid.UltraDropDown
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents panel2 As System.Windows.Forms.Panel
    Friend WithEvents panel3 As System.Windows.Forms.Panel
    Friend WithEvents splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtTicket As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtClass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblTicket As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblClass As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWindowSeat As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtSeat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtRow As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblSeat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtFirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblLastName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFirstName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTreePassengers As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraTreeFlights As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
