Partial Class ChartWizard
	Inherits System.Windows.Forms.Form

	Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
	Private oleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
	Private oleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
	Private oleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
	Private oleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
	Private oleDbConnection1 As System.Data.OleDb.OleDbConnection
	Private oleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter4 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter5 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter6 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter7 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter8 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter9 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter10 As System.Data.OleDb.OleDbDataAdapter
	Private oleDbDataAdapter11 As System.Data.OleDb.OleDbDataAdapter
	Private WithEvents comboBox1 As System.Windows.Forms.ComboBox
	Private dataSet11 As ChartSamplesExplorerVB.DataSet1
	Private oleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
	Private oleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
	Private oleDbDataAdapter12 As System.Data.OleDb.OleDbDataAdapter
	Private WithEvents trackBar1 As System.Windows.Forms.TrackBar
	Private WithEvents trackBar2 As System.Windows.Forms.TrackBar
	Private WithEvents trackBar3 As System.Windows.Forms.TrackBar
	Private WithEvents trackBar4 As System.Windows.Forms.TrackBar
	Private WithEvents trackBar5 As System.Windows.Forms.TrackBar
	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.Container = Nothing

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub


	#Region "Windows Form Designer generated code"
	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub InitializeComponent()
		Dim view3DAppearance1 As New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
		Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
		Me.oleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbConnection1 = New System.Data.OleDb.OleDbConnection()
		Me.oleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter4 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter5 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter6 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter7 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter8 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter9 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter10 = New System.Data.OleDb.OleDbDataAdapter()
		Me.oleDbDataAdapter11 = New System.Data.OleDb.OleDbDataAdapter()
		Me.comboBox1 = New System.Windows.Forms.ComboBox()
		Me.dataSet11 = New ChartSamplesExplorerVB.DataSet1()
		Me.oleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbInsertCommand12 = New System.Data.OleDb.OleDbCommand()
		Me.oleDbDataAdapter12 = New System.Data.OleDb.OleDbDataAdapter()
		Me.trackBar1 = New System.Windows.Forms.TrackBar()
		Me.trackBar2 = New System.Windows.Forms.TrackBar()
		Me.trackBar3 = New System.Windows.Forms.TrackBar()
		Me.trackBar4 = New System.Windows.Forms.TrackBar()
		Me.trackBar5 = New System.Windows.Forms.TrackBar()
		DirectCast(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
		DirectCast(Me.dataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
		DirectCast(Me.trackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		DirectCast(Me.trackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		DirectCast(Me.trackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		DirectCast(Me.trackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		DirectCast(Me.trackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' 
		' ultraChart1
		' 
		Me.ultraChart1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.ultraChart1.Axis.X.Labels.Flip = False
		Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.OrientationAngle = 0
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.Flip = False
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.OrientationAngle = 0
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.ScrollScale.Height = 10
		Me.ultraChart1.Axis.X.ScrollScale.Visible = False
		Me.ultraChart1.Axis.X.ScrollScale.Width = 15
		Me.ultraChart1.Axis.X.TickmarkInterval = 0
		Me.ultraChart1.Axis.X2.Labels.Flip = False
		Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X2.Labels.OrientationAngle = 0
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Flip = False
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.OrientationAngle = 0
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.ScrollScale.Height = 10
		Me.ultraChart1.Axis.X2.ScrollScale.Visible = False
		Me.ultraChart1.Axis.X2.ScrollScale.Width = 15
		Me.ultraChart1.Axis.X2.TickmarkInterval = 0
		Me.ultraChart1.Axis.Y.Labels.Flip = False
		Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.OrientationAngle = 0
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Flip = False
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.OrientationAngle = 0
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.ScrollScale.Height = 10
		Me.ultraChart1.Axis.Y.ScrollScale.Visible = False
		Me.ultraChart1.Axis.Y.ScrollScale.Width = 15
		Me.ultraChart1.Axis.Y.TickmarkInterval = 0
		Me.ultraChart1.Axis.Y2.Labels.Flip = False
		Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Y2.Labels.OrientationAngle = 0
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Flip = False
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.OrientationAngle = 0
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y2.ScrollScale.Height = 10
		Me.ultraChart1.Axis.Y2.ScrollScale.Visible = False
		Me.ultraChart1.Axis.Y2.ScrollScale.Width = 15
		Me.ultraChart1.Axis.Y2.TickmarkInterval = 0
		Me.ultraChart1.Axis.Z.Labels.Flip = False
		Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z.Labels.OrientationAngle = 0
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Flip = False
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.OrientationAngle = 0
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.ScrollScale.Height = 10
		Me.ultraChart1.Axis.Z.ScrollScale.Visible = False
		Me.ultraChart1.Axis.Z.ScrollScale.Width = 15
		Me.ultraChart1.Axis.Z.TickmarkInterval = 0
		Me.ultraChart1.Axis.Z2.Labels.Flip = False
		Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
		Me.ultraChart1.Axis.Z2.Labels.OrientationAngle = 0
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Flip = False
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.OrientationAngle = 0
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z2.ScrollScale.Height = 10
		Me.ultraChart1.Axis.Z2.ScrollScale.Visible = False
		Me.ultraChart1.Axis.Z2.ScrollScale.Width = 15
		Me.ultraChart1.Axis.Z2.TickmarkInterval = 0
		Me.ultraChart1.Border.CornerRadius = 5
		Me.ultraChart1.ColorModel.AlphaLevel = CByte(150)
		Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Data.EmptyStyle.LineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Flat
		Me.ultraChart1.Data.EmptyStyle.LineStyle.MidPointAnchors = False
		Me.ultraChart1.Data.EmptyStyle.LineStyle.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Flat
		Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ultraChart1.Location = New System.Drawing.Point(8, 8)
		Me.ultraChart1.Name = "ultraChart1"
		Me.ultraChart1.Size = New System.Drawing.Size(528, 424)
		Me.ultraChart1.TabIndex = 0
		Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8F)
		Me.ultraChart1.Tooltips.UseControl = False
		view3DAppearance1.Perspective = 52F
		view3DAppearance1.Scale = 71F
		view3DAppearance1.XRotation = -180F
		Me.ultraChart1.Transform3D = view3DAppearance1
		' 
		' oleDbSelectCommand1
		' 
		Me.oleDbSelectCommand1.CommandText = "SELECT ActiveX, Java, NET, [Week#] FROM BarColumnData"
		Me.oleDbSelectCommand1.Connection = Me.oleDbConnection1
		' 
		' oleDbConnection1
		' 
		Me.oleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & ";User ID=Admin;Data Source=C:\Program Files\Infragistics\NETADVANTAG" & "E 2006 VOLUME 1 CLR 1.0\ASP.NET\SAMPLES\Data\ChartDataBase.mdb;Mode=Share Deny None;" & "Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";J" & "et OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mo" & "de=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet O" & "LEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt" & " Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Wit" & "hout Replica Repair=False;Jet OLEDB:SFP=False"
		' 
		' oleDbInsertCommand1
		' 
		Me.oleDbInsertCommand1.CommandText = "INSERT INTO BarColumnData(ActiveX, Java, NET, [Week#]) VALUES (?, ?, ?, ?)"
		Me.oleDbInsertCommand1.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ActiveX", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ActiveX", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Java", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Java", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NET", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "NET", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Week#", System.Data.OleDb.OleDbType.VarWChar, 50, "Week#"))
		' 
		' oleDbUpdateCommand1
		' 
		Me.oleDbUpdateCommand1.CommandText = "UPDATE BarColumnData SET ActiveX = ?, Java = ?, NET = ?, [Week#] = ? WHERE ([Week" & "#] = ?)"
		Me.oleDbUpdateCommand1.Connection = Me.oleDbConnection1
		Me.oleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ActiveX", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ActiveX", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Java", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Java", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("NET", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "NET", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Week#", System.Data.OleDb.OleDbType.VarWChar, 50, "Week#"))
		Me.oleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Week#", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Week#", System.Data.DataRowVersion.Original, Nothing))
		' 
		' oleDbDeleteCommand1
		' 
		Me.oleDbDeleteCommand1.CommandText = "DELETE FROM BarColumnData WHERE ([Week#] = ?)"
		Me.oleDbDeleteCommand1.Connection = Me.oleDbConnection1
		Me.oleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Week#", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Week#", System.Data.DataRowVersion.Original, Nothing))
		' 
		' oleDbSelectCommand2
		' 
		Me.oleDbSelectCommand2.CommandText = "SELECT StockClose, StockDate, StockOpen FROM StepAreaData"
		Me.oleDbSelectCommand2.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand2
		' 
		Me.oleDbInsertCommand2.CommandText = "INSERT INTO StepAreaData(StockClose, StockDate, StockOpen) VALUES (?, ?, ?)"
		Me.oleDbInsertCommand2.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockClose", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockClose", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockDate", System.Data.OleDb.OleDbType.DBDate, 0, "StockDate"))
		Me.oleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockOpen", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockOpen", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand3
		' 
		Me.oleDbSelectCommand3.CommandText = "SELECT Column1, Column2, Column3, Column4, Column5 FROM BoxData"
		Me.oleDbSelectCommand3.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand3
		' 
		Me.oleDbInsertCommand3.CommandText = "INSERT INTO BoxData(Column1, Column2, Column3, Column4, Column5) VALUES (?, ?, ?," & " ?, ?)"
		Me.oleDbInsertCommand3.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column1", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column2", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column3", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column3", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column4", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column4", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column5", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column5", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand4
		' 
		Me.oleDbSelectCommand4.CommandText = "SELECT Crimerate, Latitude, Longitude FROM BubbleScatterData"
		Me.oleDbSelectCommand4.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand4
		' 
		Me.oleDbInsertCommand4.CommandText = "INSERT INTO BubbleScatterData(Crimerate, Latitude, Longitude) VALUES (?, ?, ?)"
		Me.oleDbInsertCommand4.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Crimerate", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Crimerate", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Latitude", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "Latitude", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Longitude", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Longitude", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand5
		' 
		Me.oleDbSelectCommand5.CommandText = "SELECT StockClose, StockDate, StockHigh, StockLow, StockOpen, StockVolume FROM Ca" & "ndleData"
		Me.oleDbSelectCommand5.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand5
		' 
		Me.oleDbInsertCommand5.CommandText = "INSERT INTO CandleData(StockClose, StockDate, StockHigh, StockLow, StockOpen, Sto" & "ckVolume) VALUES (?, ?, ?, ?, ?, ?)"
		Me.oleDbInsertCommand5.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockClose", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockClose", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockDate", System.Data.OleDb.OleDbType.DBDate, 0, "StockDate"))
		Me.oleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockHigh", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockHigh", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockLow", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockLow", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockOpen", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockOpen", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockVolume", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StockVolume", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand6
		' 
		Me.oleDbSelectCommand6.CommandText = "SELECT Product, [Units Sold 2004], [Units Sold 2005], [Units Sold 2006] FROM Conc" & "entricPieData"
		Me.oleDbSelectCommand6.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand6
		' 
		Me.oleDbInsertCommand6.CommandText = "INSERT INTO ConcentricPieData(Product, [Units Sold 2004], [Units Sold 2005], [Uni" & "ts Sold 2006]) VALUES (?, ?, ?, ?)"
		Me.oleDbInsertCommand6.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Product", System.Data.OleDb.OleDbType.VarWChar, 50, "Product"))
		Me.oleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Units_Sold_2004", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Units Sold 2004", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Units_Sold_2005", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Units Sold 2005", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Units_Sold_2006", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Units Sold 2006", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand7
		' 
		Me.oleDbSelectCommand7.CommandText = "SELECT GanttEnd, GanttID, GanttLinkTo, GanttOwner, GanttPercentComplete, GanttSeri" & "es, GanttStart, GanttTask FROM GanttData"
		Me.oleDbSelectCommand7.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand7
		' 
		Me.oleDbInsertCommand7.CommandText = "INSERT INTO GanttData(GanttEnd, GanttID, GanttLinkTo, GanttOwner, GanttPercentCom" & "plete, GanttSeries, GanttStart, GanttTask) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
		Me.oleDbInsertCommand7.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttEnd", System.Data.OleDb.OleDbType.DBDate, 0, "GanttEnd"))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "GanttID", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttLinkTo", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "GanttLinkTo", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttOwner", System.Data.OleDb.OleDbType.VarWChar, 50, "GanttOwner"))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttPercentComplete", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "GanttPercentComplete", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttSeries", System.Data.OleDb.OleDbType.VarWChar, 50, "GanttSeries"))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttStart", System.Data.OleDb.OleDbType.DBDate, 0, "GanttStart"))
		Me.oleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("GanttTask", System.Data.OleDb.OleDbType.VarWChar, 50, "GanttTask"))
		' 
		' oleDbSelectCommand8
		' 
		Me.oleDbSelectCommand8.CommandText = "SELECT AfternoonTemp, EveningTemp, Location, MorningTemp, NightTemp FROM HeatData" & ""
		Me.oleDbSelectCommand8.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand8
		' 
		Me.oleDbInsertCommand8.CommandText = "INSERT INTO HeatData(AfternoonTemp, EveningTemp, Location, MorningTemp, NightTemp" & ") VALUES (?, ?, ?, ?, ?)"
		Me.oleDbInsertCommand8.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("AfternoonTemp", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AfternoonTemp", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("EveningTemp", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "EveningTemp", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Location", System.Data.OleDb.OleDbType.VarWChar, 50, "Location"))
		Me.oleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("MorningTemp", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "MorningTemp", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("NightTemp", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "NightTemp", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand9
		' 
		Me.oleDbSelectCommand9.CommandText = "SELECT Friday, Monday, StockName, Thursday, Tuesday, Wednesday FROM LineAreaData"
		Me.oleDbSelectCommand9.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand9
		' 
		Me.oleDbInsertCommand9.CommandText = "INSERT INTO LineAreaData(Friday, Monday, StockName, Thursday, Tuesday, Wednesday)" & " VALUES (?, ?, ?, ?, ?, ?)"
		Me.oleDbInsertCommand9.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Friday", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Friday", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Monday", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Monday", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("StockName", System.Data.OleDb.OleDbType.VarWChar, 50, "StockName"))
		Me.oleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Thursday", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Thursday", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tuesday", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Tuesday", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Wednesday", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Wednesday", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand10
		' 
		Me.oleDbSelectCommand10.CommandText = "SELECT Product, [Units Sold] FROM PieData"
		Me.oleDbSelectCommand10.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand10
		' 
		Me.oleDbInsertCommand10.CommandText = "INSERT INTO PieData(Product, [Units Sold]) VALUES (?, ?)"
		Me.oleDbInsertCommand10.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Product", System.Data.OleDb.OleDbType.VarWChar, 50, "Product"))
		Me.oleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Units_Sold", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Units Sold", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbSelectCommand11
		' 
		Me.oleDbSelectCommand11.CommandText = "SELECT [Crime Rate], [Death Rate], [Education Rate], Latitude, Longitude FROM Rad" & "arData"
		Me.oleDbSelectCommand11.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand11
		' 
		Me.oleDbInsertCommand11.CommandText = "INSERT INTO RadarData([Crime Rate], [Death Rate], [Education Rate], Latitude, Lon" & "gitude) VALUES (?, ?, ?, ?, ?)"
		Me.oleDbInsertCommand11.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Crime_Rate", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Crime Rate", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Death_Rate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Death Rate", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Education_Rate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Education Rate", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Latitude", System.Data.OleDb.OleDbType.[Single], 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(0, Byte), "Latitude", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Longitude", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Longitude", System.Data.DataRowVersion.Current, Nothing))
		' 
		' oleDbDataAdapter1
		' 
		Me.oleDbDataAdapter1.DeleteCommand = Me.oleDbDeleteCommand1
		Me.oleDbDataAdapter1.InsertCommand = Me.oleDbInsertCommand1
		Me.oleDbDataAdapter1.SelectCommand = Me.oleDbSelectCommand1
		Me.oleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "BarColumnData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Week#", "Week#"), New System.Data.Common.DataColumnMapping("ActiveX", "ActiveX"), New System.Data.Common.DataColumnMapping("Java", "Java"), New System.Data.Common.DataColumnMapping("NET", "NET")})})
		Me.oleDbDataAdapter1.UpdateCommand = Me.oleDbUpdateCommand1
		' 
		' oleDbDataAdapter2
		' 
		Me.oleDbDataAdapter2.InsertCommand = Me.oleDbInsertCommand2
		Me.oleDbDataAdapter2.SelectCommand = Me.oleDbSelectCommand2
		Me.oleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "StepAreaData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("StockDate", "StockDate"), New System.Data.Common.DataColumnMapping("StockOpen", "StockOpen"), New System.Data.Common.DataColumnMapping("StockClose", "StockClose")})})
		' 
		' oleDbDataAdapter3
		' 
		Me.oleDbDataAdapter3.InsertCommand = Me.oleDbInsertCommand3
		Me.oleDbDataAdapter3.SelectCommand = Me.oleDbSelectCommand3
		Me.oleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "BoxData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Column1", "Column1"), New System.Data.Common.DataColumnMapping("Column2", "Column2"), New System.Data.Common.DataColumnMapping("Column3", "Column3"), New System.Data.Common.DataColumnMapping("Column4", "Column4"), New System.Data.Common.DataColumnMapping("Column5", "Column5")})})
		' 
		' oleDbDataAdapter4
		' 
		Me.oleDbDataAdapter4.InsertCommand = Me.oleDbInsertCommand4
		Me.oleDbDataAdapter4.SelectCommand = Me.oleDbSelectCommand4
		Me.oleDbDataAdapter4.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "BubbleScatterData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Latitude", "Latitude"), New System.Data.Common.DataColumnMapping("Longitude", "Longitude"), New System.Data.Common.DataColumnMapping("Crimerate", "Crimerate")})})
		' 
		' oleDbDataAdapter5
		' 
		Me.oleDbDataAdapter5.InsertCommand = Me.oleDbInsertCommand5
		Me.oleDbDataAdapter5.SelectCommand = Me.oleDbSelectCommand5
		Me.oleDbDataAdapter5.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CandleData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("StockDate", "StockDate"), New System.Data.Common.DataColumnMapping("StockOpen", "StockOpen"), New System.Data.Common.DataColumnMapping("StockHigh", "StockHigh"), New System.Data.Common.DataColumnMapping("StockLow", "StockLow"), New System.Data.Common.DataColumnMapping("StockClose", "StockClose"), New System.Data.Common.DataColumnMapping("StockVolume", "StockVolume")})})
		' 
		' oleDbDataAdapter6
		' 
		Me.oleDbDataAdapter6.InsertCommand = Me.oleDbInsertCommand6
		Me.oleDbDataAdapter6.SelectCommand = Me.oleDbSelectCommand6
		Me.oleDbDataAdapter6.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ConcentricPieData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Product", "Product"), New System.Data.Common.DataColumnMapping("Units Sold 2006", "Units Sold 2006"), New System.Data.Common.DataColumnMapping("Units Sold 2005", "Units Sold 2005"), New System.Data.Common.DataColumnMapping("Units Sold 2004", "Units Sold 2004")})})
		' 
		' oleDbDataAdapter7
		' 
		Me.oleDbDataAdapter7.InsertCommand = Me.oleDbInsertCommand7
		Me.oleDbDataAdapter7.SelectCommand = Me.oleDbSelectCommand7
		Me.oleDbDataAdapter7.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "GanttData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("GanttSeries", "GanttSeries"), New System.Data.Common.DataColumnMapping("GanttTask", "GanttTask"), New System.Data.Common.DataColumnMapping("GanttStart", "GanttStart"), New System.Data.Common.DataColumnMapping("GanttEnd", "GanttEnd"), New System.Data.Common.DataColumnMapping("GanttID", "GanttID"), New System.Data.Common.DataColumnMapping("GanttLinkTo", "GanttLinkTo"), New System.Data.Common.DataColumnMapping("GanttPercentComplete", "GanttPercentComplete"), New System.Data.Common.DataColumnMapping("GanttOwner", "GanttOwner")})})
		' 
		' oleDbDataAdapter8
		' 
		Me.oleDbDataAdapter8.InsertCommand = Me.oleDbInsertCommand8
		Me.oleDbDataAdapter8.SelectCommand = Me.oleDbSelectCommand8
		Me.oleDbDataAdapter8.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "HeatData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Location", "Location"), New System.Data.Common.DataColumnMapping("MorningTemp", "MorningTemp"), New System.Data.Common.DataColumnMapping("AfternoonTemp", "AfternoonTemp"), New System.Data.Common.DataColumnMapping("EveningTemp", "EveningTemp"), New System.Data.Common.DataColumnMapping("NightTemp", "NightTemp")})})
		' 
		' oleDbDataAdapter9
		' 
		Me.oleDbDataAdapter9.InsertCommand = Me.oleDbInsertCommand9
		Me.oleDbDataAdapter9.SelectCommand = Me.oleDbSelectCommand9
		Me.oleDbDataAdapter9.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LineAreaData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("StockName", "StockName"), New System.Data.Common.DataColumnMapping("Monday", "Monday"), New System.Data.Common.DataColumnMapping("Tuesday", "Tuesday"), New System.Data.Common.DataColumnMapping("Wednesday", "Wednesday"), New System.Data.Common.DataColumnMapping("Thursday", "Thursday"), New System.Data.Common.DataColumnMapping("Friday", "Friday")})})
		' 
		' oleDbDataAdapter10
		' 
		Me.oleDbDataAdapter10.InsertCommand = Me.oleDbInsertCommand10
		Me.oleDbDataAdapter10.SelectCommand = Me.oleDbSelectCommand10
		Me.oleDbDataAdapter10.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "PieData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Product", "Product"), New System.Data.Common.DataColumnMapping("Units Sold", "Units Sold")})})
		' 
		' oleDbDataAdapter11
		' 
		Me.oleDbDataAdapter11.InsertCommand = Me.oleDbInsertCommand11
		Me.oleDbDataAdapter11.SelectCommand = Me.oleDbSelectCommand11
		Me.oleDbDataAdapter11.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "RadarData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Latitude", "Latitude"), New System.Data.Common.DataColumnMapping("Longitude", "Longitude"), New System.Data.Common.DataColumnMapping("Crime Rate", "Crime Rate"), New System.Data.Common.DataColumnMapping("Death Rate", "Death Rate"), New System.Data.Common.DataColumnMapping("Education Rate", "Education Rate")})})
		' 
		' comboBox1
		' 
		Me.comboBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		Me.comboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.comboBox1.Location = New System.Drawing.Point(8, 544)
		Me.comboBox1.Name = "comboBox1"
		Me.comboBox1.Size = New System.Drawing.Size(121, 21)
		Me.comboBox1.TabIndex = 2
		' 
		' dataSet11
		' 
		Me.dataSet11.DataSetName = "DataSet1"
		Me.dataSet11.Locale = New System.Globalization.CultureInfo("en-US")
		Me.dataSet11.Namespace = "http://www.tempuri.org/DataSet1.xsd"
		' 
		' oleDbSelectCommand12
		' 
		Me.oleDbSelectCommand12.CommandText = "SELECT Column1, Column2, DateTimeStamp FROM StepLineData"
		Me.oleDbSelectCommand12.Connection = Me.oleDbConnection1
		' 
		' oleDbInsertCommand12
		' 
		Me.oleDbInsertCommand12.CommandText = "INSERT INTO StepLineData(Column1, Column2, DateTimeStamp) VALUES (?, ?, ?)"
		Me.oleDbInsertCommand12.Connection = Me.oleDbConnection1
		Me.oleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column1", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Column2", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Column2", System.Data.DataRowVersion.Current, Nothing))
		Me.oleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateTimeStamp", System.Data.OleDb.OleDbType.DBDate, 0, "DateTimeStamp"))
		' 
		' oleDbDataAdapter12
		' 
		Me.oleDbDataAdapter12.InsertCommand = Me.oleDbInsertCommand12
		Me.oleDbDataAdapter12.SelectCommand = Me.oleDbSelectCommand12
		Me.oleDbDataAdapter12.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "StepLineData", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DateTimeStamp", "DateTimeStamp"), New System.Data.Common.DataColumnMapping("Column1", "Column1"), New System.Data.Common.DataColumnMapping("Column2", "Column2")})})
		' 
		' trackBar1
		' 
		Me.trackBar1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		Me.trackBar1.Location = New System.Drawing.Point(136, 456)
		Me.trackBar1.Maximum = 180
		Me.trackBar1.Minimum = -180
		Me.trackBar1.Name = "trackBar1"
		Me.trackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.trackBar1.Size = New System.Drawing.Size(45, 104)
		Me.trackBar1.TabIndex = 4
		Me.trackBar1.TickStyle = System.Windows.Forms.TickStyle.None
		' 
		' trackBar2
		' 
		Me.trackBar2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		Me.trackBar2.Location = New System.Drawing.Point(192, 456)
		Me.trackBar2.Maximum = 180
		Me.trackBar2.Minimum = -180
		Me.trackBar2.Name = "trackBar2"
		Me.trackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.trackBar2.Size = New System.Drawing.Size(45, 104)
		Me.trackBar2.TabIndex = 5
		Me.trackBar2.TickStyle = System.Windows.Forms.TickStyle.None
		' 
		' trackBar3
		' 
		Me.trackBar3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		Me.trackBar3.Location = New System.Drawing.Point(304, 456)
		Me.trackBar3.Maximum = 100
		Me.trackBar3.Name = "trackBar3"
		Me.trackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.trackBar3.Size = New System.Drawing.Size(45, 104)
		Me.trackBar3.TabIndex = 6
		Me.trackBar3.TickStyle = System.Windows.Forms.TickStyle.None
		' 
		' trackBar4
		' 
		Me.trackBar4.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		Me.trackBar4.Location = New System.Drawing.Point(248, 456)
		Me.trackBar4.Maximum = 180
		Me.trackBar4.Minimum = -180
		Me.trackBar4.Name = "trackBar4"
		Me.trackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.trackBar4.Size = New System.Drawing.Size(45, 104)
		Me.trackBar4.TabIndex = 7
		Me.trackBar4.TickStyle = System.Windows.Forms.TickStyle.None
		' 
		' trackBar5
		' 
		Me.trackBar5.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		Me.trackBar5.Location = New System.Drawing.Point(360, 456)
		Me.trackBar5.Maximum = 100
		Me.trackBar5.Name = "trackBar5"
		Me.trackBar5.Orientation = System.Windows.Forms.Orientation.Vertical
		Me.trackBar5.Size = New System.Drawing.Size(45, 104)
		Me.trackBar5.TabIndex = 8
		Me.trackBar5.TickStyle = System.Windows.Forms.TickStyle.None
		' 
		' ChartWizard
		' 
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(680, 574)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.trackBar5, Me.trackBar4, Me.trackBar3, Me.trackBar2, Me.trackBar1, Me.comboBox1, Me.ultraChart1})
		Me.Name = "ChartWizard"
		Me.Text = "ChartWizard"
		DirectCast(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
		DirectCast(Me.dataSet11, System.ComponentModel.ISupportInitialize).EndInit()
		DirectCast(Me.trackBar1, System.ComponentModel.ISupportInitialize).EndInit()
		DirectCast(Me.trackBar2, System.ComponentModel.ISupportInitialize).EndInit()
		DirectCast(Me.trackBar3, System.ComponentModel.ISupportInitialize).EndInit()
		DirectCast(Me.trackBar4, System.ComponentModel.ISupportInitialize).EndInit()
		DirectCast(Me.trackBar5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	#End Region
End Class
