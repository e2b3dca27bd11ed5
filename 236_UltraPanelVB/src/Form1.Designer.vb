<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ultraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.ultraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.uceThumbBackGradientStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpThumbBackColor2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpThumbBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.uceHorizontalBackGradientStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpHorizontalBackColor2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpHorizontalBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.uceVerticalBackGradientStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpVerticalBackColor2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpVerticalBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.uceBorderStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkAutoScroll = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.uceBackGradientStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ucpBackColor2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkShowMinMax = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkUseOSThemes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.uceViewStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.uceScrollBarArrowStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ucpBackColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ultraPanel1.ClientArea.SuspendLayout()
        Me.ultraPanel1.SuspendLayout()
        CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox5.SuspendLayout()
        CType(Me.uceThumbBackGradientStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpThumbBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpThumbBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox4.SuspendLayout()
        CType(Me.uceHorizontalBackGradientStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpHorizontalBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpHorizontalBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox3.SuspendLayout()
        CType(Me.uceVerticalBackGradientStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpVerticalBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpVerticalBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceBorderStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceBackGradientStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpBackColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox2.SuspendLayout()
        CType(Me.chkShowMinMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseOSThemes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceViewStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uceScrollBarArrowStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ucpBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraPanel1
        '
        resources.ApplyResources(Me.ultraPanel1, "ultraPanel1")
        Appearance25.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        resources.ApplyResources(Appearance25, "Appearance25")
        Me.ultraPanel1.Appearance = Appearance25
        Me.ultraPanel1.AutoScroll = True
        '
        'ultraPanel1.ClientArea
        '
        resources.ApplyResources(Me.ultraPanel1.ClientArea, "ultraPanel1.ClientArea")
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraPictureBox2)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGroupBox5)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGroupBox4)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraGroupBox3)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraPictureBox1)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel9)
        Me.ultraPanel1.ClientArea.Controls.Add(Me.ultraLabel8)
        Me.ultraPanel1.Name = "ultraPanel1"
        ScrollBarLook1.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.ultraPanel1.ScrollBarLook = ScrollBarLook1
        Me.ultraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ultraPictureBox2
        '
        resources.ApplyResources(Me.ultraPictureBox2, "ultraPictureBox2")
        Appearance26.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance26, "Appearance26")
        Me.ultraPictureBox2.Appearance = Appearance26
        Me.ultraPictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.ultraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox2.Image = CType(resources.GetObject("ultraPictureBox2.Image"), Object)
        Me.ultraPictureBox2.Name = "ultraPictureBox2"
        Me.ultraPictureBox2.ScaleImage = Infragistics.Win.ScaleImage.Always
        '
        'ultraGroupBox5
        '
        resources.ApplyResources(Me.ultraGroupBox5, "ultraGroupBox5")
        Appearance27.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance27, "Appearance27")
        Me.ultraGroupBox5.Appearance = Appearance27
        Me.ultraGroupBox5.Controls.Add(Me.ultraLabel16)
        Me.ultraGroupBox5.Controls.Add(Me.uceThumbBackGradientStyle)
        Me.ultraGroupBox5.Controls.Add(Me.ultraLabel17)
        Me.ultraGroupBox5.Controls.Add(Me.ucpThumbBackColor2)
        Me.ultraGroupBox5.Controls.Add(Me.ultraLabel18)
        Me.ultraGroupBox5.Controls.Add(Me.ucpThumbBackColor)
        Me.ultraGroupBox5.Name = "ultraGroupBox5"
        '
        'ultraLabel16
        '
        resources.ApplyResources(Me.ultraLabel16, "ultraLabel16")
        resources.ApplyResources(Appearance28, "Appearance28")
        Me.ultraLabel16.Appearance = Appearance28
        Me.ultraLabel16.Name = "ultraLabel16"
        '
        'uceThumbBackGradientStyle
        '
        resources.ApplyResources(Me.uceThumbBackGradientStyle, "uceThumbBackGradientStyle")
        Me.uceThumbBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceThumbBackGradientStyle.Name = "uceThumbBackGradientStyle"
        '
        'ultraLabel17
        '
        resources.ApplyResources(Me.ultraLabel17, "ultraLabel17")
        resources.ApplyResources(Appearance29, "Appearance29")
        Me.ultraLabel17.Appearance = Appearance29
        Me.ultraLabel17.Name = "ultraLabel17"
        '
        'ucpThumbBackColor2
        '
        resources.ApplyResources(Me.ucpThumbBackColor2, "ucpThumbBackColor2")
        Me.ucpThumbBackColor2.Name = "ucpThumbBackColor2"
        '
        'ultraLabel18
        '
        resources.ApplyResources(Me.ultraLabel18, "ultraLabel18")
        resources.ApplyResources(Appearance30, "Appearance30")
        Me.ultraLabel18.Appearance = Appearance30
        Me.ultraLabel18.Name = "ultraLabel18"
        '
        'ucpThumbBackColor
        '
        resources.ApplyResources(Me.ucpThumbBackColor, "ucpThumbBackColor")
        Me.ucpThumbBackColor.Name = "ucpThumbBackColor"
        '
        'ultraGroupBox4
        '
        resources.ApplyResources(Me.ultraGroupBox4, "ultraGroupBox4")
        Appearance31.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance31, "Appearance31")
        Me.ultraGroupBox4.Appearance = Appearance31
        Me.ultraGroupBox4.Controls.Add(Me.ultraLabel12)
        Me.ultraGroupBox4.Controls.Add(Me.uceHorizontalBackGradientStyle)
        Me.ultraGroupBox4.Controls.Add(Me.ultraLabel14)
        Me.ultraGroupBox4.Controls.Add(Me.ucpHorizontalBackColor2)
        Me.ultraGroupBox4.Controls.Add(Me.ultraLabel15)
        Me.ultraGroupBox4.Controls.Add(Me.ucpHorizontalBackColor)
        Me.ultraGroupBox4.Name = "ultraGroupBox4"
        '
        'ultraLabel12
        '
        resources.ApplyResources(Me.ultraLabel12, "ultraLabel12")
        resources.ApplyResources(Appearance32, "Appearance32")
        Me.ultraLabel12.Appearance = Appearance32
        Me.ultraLabel12.Name = "ultraLabel12"
        '
        'uceHorizontalBackGradientStyle
        '
        resources.ApplyResources(Me.uceHorizontalBackGradientStyle, "uceHorizontalBackGradientStyle")
        Me.uceHorizontalBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceHorizontalBackGradientStyle.Name = "uceHorizontalBackGradientStyle"
        '
        'ultraLabel14
        '
        resources.ApplyResources(Me.ultraLabel14, "ultraLabel14")
        resources.ApplyResources(Appearance33, "Appearance33")
        Me.ultraLabel14.Appearance = Appearance33
        Me.ultraLabel14.Name = "ultraLabel14"
        '
        'ucpHorizontalBackColor2
        '
        resources.ApplyResources(Me.ucpHorizontalBackColor2, "ucpHorizontalBackColor2")
        Me.ucpHorizontalBackColor2.Name = "ucpHorizontalBackColor2"
        '
        'ultraLabel15
        '
        resources.ApplyResources(Me.ultraLabel15, "ultraLabel15")
        resources.ApplyResources(Appearance34, "Appearance34")
        Me.ultraLabel15.Appearance = Appearance34
        Me.ultraLabel15.Name = "ultraLabel15"
        '
        'ucpHorizontalBackColor
        '
        resources.ApplyResources(Me.ucpHorizontalBackColor, "ucpHorizontalBackColor")
        Me.ucpHorizontalBackColor.Name = "ucpHorizontalBackColor"
        '
        'ultraGroupBox3
        '
        resources.ApplyResources(Me.ultraGroupBox3, "ultraGroupBox3")
        Appearance35.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance35, "Appearance35")
        Me.ultraGroupBox3.Appearance = Appearance35
        Me.ultraGroupBox3.Controls.Add(Me.ultraLabel10)
        Me.ultraGroupBox3.Controls.Add(Me.uceVerticalBackGradientStyle)
        Me.ultraGroupBox3.Controls.Add(Me.ultraLabel11)
        Me.ultraGroupBox3.Controls.Add(Me.ucpVerticalBackColor2)
        Me.ultraGroupBox3.Controls.Add(Me.ultraLabel13)
        Me.ultraGroupBox3.Controls.Add(Me.ucpVerticalBackColor)
        Me.ultraGroupBox3.Name = "ultraGroupBox3"
        '
        'ultraLabel10
        '
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        resources.ApplyResources(Appearance36, "Appearance36")
        Me.ultraLabel10.Appearance = Appearance36
        Me.ultraLabel10.Name = "ultraLabel10"
        '
        'uceVerticalBackGradientStyle
        '
        resources.ApplyResources(Me.uceVerticalBackGradientStyle, "uceVerticalBackGradientStyle")
        Me.uceVerticalBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceVerticalBackGradientStyle.Name = "uceVerticalBackGradientStyle"
        '
        'ultraLabel11
        '
        resources.ApplyResources(Me.ultraLabel11, "ultraLabel11")
        resources.ApplyResources(Appearance37, "Appearance37")
        Me.ultraLabel11.Appearance = Appearance37
        Me.ultraLabel11.Name = "ultraLabel11"
        '
        'ucpVerticalBackColor2
        '
        resources.ApplyResources(Me.ucpVerticalBackColor2, "ucpVerticalBackColor2")
        Me.ucpVerticalBackColor2.Name = "ucpVerticalBackColor2"
        '
        'ultraLabel13
        '
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        resources.ApplyResources(Appearance38, "Appearance38")
        Me.ultraLabel13.Appearance = Appearance38
        Me.ultraLabel13.Name = "ultraLabel13"
        '
        'ucpVerticalBackColor
        '
        resources.ApplyResources(Me.ucpVerticalBackColor, "ucpVerticalBackColor")
        Me.ucpVerticalBackColor.Name = "ucpVerticalBackColor"
        '
        'ultraPictureBox1
        '
        resources.ApplyResources(Me.ultraPictureBox1, "ultraPictureBox1")
        Appearance39.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Appearance39, "Appearance39")
        Me.ultraPictureBox1.Appearance = Appearance39
        Me.ultraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.ultraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.ultraPictureBox1.Image = CType(resources.GetObject("ultraPictureBox1.Image"), Object)
        Me.ultraPictureBox1.Name = "ultraPictureBox1"
        Me.ultraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.Always
        '
        'ultraLabel9
        '
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance40.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance40.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance40.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance40.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        resources.ApplyResources(Appearance40, "Appearance40")
        Me.ultraLabel9.Appearance = Appearance40
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'ultraLabel8
        '
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.FontData.BoldAsString = resources.GetString("resource.BoldAsString1")
        Appearance41.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString1")
        Appearance41.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints1"), Single)
        Appearance41.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString1")
        Appearance41.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString1")
        resources.ApplyResources(Appearance41, "Appearance41")
        Me.ultraLabel8.Appearance = Appearance41
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'uceBorderStyle
        '
        resources.ApplyResources(Me.uceBorderStyle, "uceBorderStyle")
        Me.uceBorderStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceBorderStyle.Name = "uceBorderStyle"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraLabel5.Appearance = Appearance1
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'chkAutoScroll
        '
        resources.ApplyResources(Me.chkAutoScroll, "chkAutoScroll")
        Me.chkAutoScroll.Name = "chkAutoScroll"
        '
        'uceBackGradientStyle
        '
        resources.ApplyResources(Me.uceBackGradientStyle, "uceBackGradientStyle")
        Me.uceBackGradientStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceBackGradientStyle.Name = "uceBackGradientStyle"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        resources.ApplyResources(Appearance42, "Appearance42")
        Me.ultraLabel3.Appearance = Appearance42
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        resources.ApplyResources(Appearance43, "Appearance43")
        Me.ultraLabel1.Appearance = Appearance43
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        resources.ApplyResources(Appearance44, "Appearance44")
        Me.ultraLabel2.Appearance = Appearance44
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'ucpBackColor2
        '
        resources.ApplyResources(Me.ucpBackColor2, "ucpBackColor2")
        Me.ucpBackColor2.Name = "ucpBackColor2"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        resources.ApplyResources(Appearance45, "Appearance45")
        Me.ultraLabel4.Appearance = Appearance45
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'ultraLabel7
        '
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        resources.ApplyResources(Appearance46, "Appearance46")
        Me.ultraLabel7.Appearance = Appearance46
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'ultraLabel6
        '
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        resources.ApplyResources(Appearance47, "Appearance47")
        Me.ultraLabel6.Appearance = Appearance47
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'ultraGroupBox2
        '
        resources.ApplyResources(Me.ultraGroupBox2, "ultraGroupBox2")
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel7)
        Me.ultraGroupBox2.Controls.Add(Me.ultraLabel6)
        Me.ultraGroupBox2.Controls.Add(Me.chkShowMinMax)
        Me.ultraGroupBox2.Controls.Add(Me.chkUseOSThemes)
        Me.ultraGroupBox2.Controls.Add(Me.chkAutoScroll)
        Me.ultraGroupBox2.Controls.Add(Me.uceViewStyle)
        Me.ultraGroupBox2.Controls.Add(Me.uceScrollBarArrowStyle)
        Me.ultraGroupBox2.Name = "ultraGroupBox2"
        '
        'chkShowMinMax
        '
        resources.ApplyResources(Me.chkShowMinMax, "chkShowMinMax")
        Me.chkShowMinMax.Name = "chkShowMinMax"
        '
        'chkUseOSThemes
        '
        resources.ApplyResources(Me.chkUseOSThemes, "chkUseOSThemes")
        Me.chkUseOSThemes.Name = "chkUseOSThemes"
        '
        'uceViewStyle
        '
        resources.ApplyResources(Me.uceViewStyle, "uceViewStyle")
        Me.uceViewStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceViewStyle.Name = "uceViewStyle"
        '
        'uceScrollBarArrowStyle
        '
        resources.ApplyResources(Me.uceScrollBarArrowStyle, "uceScrollBarArrowStyle")
        Me.uceScrollBarArrowStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.uceScrollBarArrowStyle.Name = "uceScrollBarArrowStyle"
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel2)
        Me.ultraGroupBox1.Controls.Add(Me.uceBorderStyle)
        Me.ultraGroupBox1.Controls.Add(Me.uceBackGradientStyle)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel3)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel5)
        Me.ultraGroupBox1.Controls.Add(Me.ucpBackColor2)
        Me.ultraGroupBox1.Controls.Add(Me.ultraLabel4)
        Me.ultraGroupBox1.Controls.Add(Me.ucpBackColor)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ucpBackColor
        '
        resources.ApplyResources(Me.ucpBackColor, "ucpBackColor")
        Me.ucpBackColor.Name = "ucpBackColor"
        '
        'tableLayoutPanel1
        '
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.ultraGroupBox2, 1, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.ultraGroupBox1, 0, 0)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ultraPanel1)
        Me.Controls.Add(Me.tableLayoutPanel1)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Name = "Form1"
        Me.ultraPanel1.ClientArea.ResumeLayout(False)
        Me.ultraPanel1.ResumeLayout(False)
        CType(Me.ultraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox5.ResumeLayout(False)
        Me.ultraGroupBox5.PerformLayout()
        CType(Me.uceThumbBackGradientStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpThumbBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpThumbBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox4.ResumeLayout(False)
        Me.ultraGroupBox4.PerformLayout()
        CType(Me.uceHorizontalBackGradientStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpHorizontalBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpHorizontalBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox3.ResumeLayout(False)
        Me.ultraGroupBox3.PerformLayout()
        CType(Me.uceVerticalBackGradientStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpVerticalBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpVerticalBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceBorderStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoScroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceBackGradientStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpBackColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox2.ResumeLayout(False)
        Me.ultraGroupBox2.PerformLayout()
        CType(Me.chkShowMinMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseOSThemes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceViewStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uceScrollBarArrowStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ultraGroupBox1.PerformLayout()
        CType(Me.ucpBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private WithEvents ultraPanel1 As Infragistics.Win.Misc.UltraPanel
    Private WithEvents ultraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents ultraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel16 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uceThumbBackGradientStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel17 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpThumbBackColor2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraLabel18 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpThumbBackColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel12 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uceHorizontalBackGradientStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel14 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpHorizontalBackColor2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraLabel15 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpHorizontalBackColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ultraLabel10 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uceVerticalBackGradientStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel11 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpVerticalBackColor2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraLabel13 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpVerticalBackColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Private WithEvents ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents uceBorderStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkAutoScroll As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents uceBackGradientStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ucpBackColor2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents chkShowMinMax As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkUseOSThemes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents uceViewStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents uceScrollBarArrowStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ucpBackColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
