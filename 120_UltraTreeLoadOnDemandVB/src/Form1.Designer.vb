<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.TreeImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.PassengerInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.TicketTextBox = New System.Windows.Forms.TextBox()
        Me.TicketLabel = New System.Windows.Forms.Label()
        Me.ClassTextBox = New System.Windows.Forms.TextBox()
        Me.ClassLabel = New System.Windows.Forms.Label()
        Me.WindowTextBox = New System.Windows.Forms.TextBox()
        Me.WindowLabel = New System.Windows.Forms.Label()
        Me.SeatTextBox = New System.Windows.Forms.TextBox()
        Me.SeatLabel = New System.Windows.Forms.Label()
        Me.RowTextBox = New System.Windows.Forms.TextBox()
        Me.RowLabel = New System.Windows.Forms.Label()
        Me.LastNameTextBox = New System.Windows.Forms.TextBox()
        Me.LastNameLabel = New System.Windows.Forms.Label()
        Me.FirstNameTextBox = New System.Windows.Forms.TextBox()
        Me.FirstNameLabel = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.FlightInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.CommentTextBox = New System.Windows.Forms.TextBox()
        Me.CommentsLabel = New System.Windows.Forms.Label()
        Me.ArrivalDateTextBox = New System.Windows.Forms.TextBox()
        Me.DepartureDateTextBox = New System.Windows.Forms.TextBox()
        Me.DepartingLabel = New System.Windows.Forms.Label()
        Me.ArrivalCityTextBox = New System.Windows.Forms.TextBox()
        Me.ArrivalLabel = New System.Windows.Forms.Label()
        Me.DepartureCityTextBox = New System.Windows.Forms.TextBox()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PassengerInfoGroupBox.SuspendLayout()
        Me.FlightInfoGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTree1
        '
        resources.ApplyResources(Me.UltraTree1, "UltraTree1")
        Me.UltraTree1.ImageList = Me.TreeImageList
        Me.UltraTree1.Name = "UltraTree1"
        '
        'TreeImageList
        '
        Me.TreeImageList.ImageStream = CType(resources.GetObject("TreeImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TreeImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TreeImageList.Images.SetKeyName(0, "")
        Me.TreeImageList.Images.SetKeyName(1, "")
        Me.TreeImageList.Images.SetKeyName(2, "")
        '
        'PassengerInfoGroupBox
        '
        Me.PassengerInfoGroupBox.Controls.Add(Me.TicketTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.TicketLabel)
        Me.PassengerInfoGroupBox.Controls.Add(Me.ClassTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.ClassLabel)
        Me.PassengerInfoGroupBox.Controls.Add(Me.WindowTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.WindowLabel)
        Me.PassengerInfoGroupBox.Controls.Add(Me.SeatTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.SeatLabel)
        Me.PassengerInfoGroupBox.Controls.Add(Me.RowTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.RowLabel)
        Me.PassengerInfoGroupBox.Controls.Add(Me.LastNameTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.LastNameLabel)
        Me.PassengerInfoGroupBox.Controls.Add(Me.FirstNameTextBox)
        Me.PassengerInfoGroupBox.Controls.Add(Me.FirstNameLabel)
        resources.ApplyResources(Me.PassengerInfoGroupBox, "PassengerInfoGroupBox")
        Me.PassengerInfoGroupBox.Name = "PassengerInfoGroupBox"
        Me.PassengerInfoGroupBox.TabStop = False
        '
        'TicketTextBox
        '
        resources.ApplyResources(Me.TicketTextBox, "TicketTextBox")
        Me.TicketTextBox.Name = "TicketTextBox"
        Me.TicketTextBox.ReadOnly = True
        '
        'TicketLabel
        '
        resources.ApplyResources(Me.TicketLabel, "TicketLabel")
        Me.TicketLabel.Name = "TicketLabel"
        '
        'ClassTextBox
        '
        resources.ApplyResources(Me.ClassTextBox, "ClassTextBox")
        Me.ClassTextBox.Name = "ClassTextBox"
        Me.ClassTextBox.ReadOnly = True
        '
        'ClassLabel
        '
        resources.ApplyResources(Me.ClassLabel, "ClassLabel")
        Me.ClassLabel.Name = "ClassLabel"
        '
        'WindowTextBox
        '
        resources.ApplyResources(Me.WindowTextBox, "WindowTextBox")
        Me.WindowTextBox.Name = "WindowTextBox"
        Me.WindowTextBox.ReadOnly = True
        '
        'WindowLabel
        '
        resources.ApplyResources(Me.WindowLabel, "WindowLabel")
        Me.WindowLabel.Name = "WindowLabel"
        '
        'SeatTextBox
        '
        resources.ApplyResources(Me.SeatTextBox, "SeatTextBox")
        Me.SeatTextBox.Name = "SeatTextBox"
        Me.SeatTextBox.ReadOnly = True
        '
        'SeatLabel
        '
        resources.ApplyResources(Me.SeatLabel, "SeatLabel")
        Me.SeatLabel.Name = "SeatLabel"
        '
        'RowTextBox
        '
        resources.ApplyResources(Me.RowTextBox, "RowTextBox")
        Me.RowTextBox.Name = "RowTextBox"
        Me.RowTextBox.ReadOnly = True
        '
        'RowLabel
        '
        resources.ApplyResources(Me.RowLabel, "RowLabel")
        Me.RowLabel.Name = "RowLabel"
        '
        'LastNameTextBox
        '
        resources.ApplyResources(Me.LastNameTextBox, "LastNameTextBox")
        Me.LastNameTextBox.Name = "LastNameTextBox"
        Me.LastNameTextBox.ReadOnly = True
        '
        'LastNameLabel
        '
        resources.ApplyResources(Me.LastNameLabel, "LastNameLabel")
        Me.LastNameLabel.Name = "LastNameLabel"
        '
        'FirstNameTextBox
        '
        resources.ApplyResources(Me.FirstNameTextBox, "FirstNameTextBox")
        Me.FirstNameTextBox.Name = "FirstNameTextBox"
        Me.FirstNameTextBox.ReadOnly = True
        '
        'FirstNameLabel
        '
        resources.ApplyResources(Me.FirstNameLabel, "FirstNameLabel")
        Me.FirstNameLabel.Name = "FirstNameLabel"
        '
        'Splitter1
        '
        resources.ApplyResources(Me.Splitter1, "Splitter1")
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.TabStop = False
        '
        'FlightInfoGroupBox
        '
        Me.FlightInfoGroupBox.Controls.Add(Me.CommentTextBox)
        Me.FlightInfoGroupBox.Controls.Add(Me.CommentsLabel)
        Me.FlightInfoGroupBox.Controls.Add(Me.ArrivalDateTextBox)
        Me.FlightInfoGroupBox.Controls.Add(Me.DepartureDateTextBox)
        Me.FlightInfoGroupBox.Controls.Add(Me.DepartingLabel)
        Me.FlightInfoGroupBox.Controls.Add(Me.ArrivalCityTextBox)
        Me.FlightInfoGroupBox.Controls.Add(Me.ArrivalLabel)
        Me.FlightInfoGroupBox.Controls.Add(Me.DepartureCityTextBox)
        resources.ApplyResources(Me.FlightInfoGroupBox, "FlightInfoGroupBox")
        Me.FlightInfoGroupBox.Name = "FlightInfoGroupBox"
        Me.FlightInfoGroupBox.TabStop = False
        '
        'CommentTextBox
        '
        resources.ApplyResources(Me.CommentTextBox, "CommentTextBox")
        Me.CommentTextBox.Name = "CommentTextBox"
        Me.CommentTextBox.ReadOnly = True
        '
        'CommentsLabel
        '
        resources.ApplyResources(Me.CommentsLabel, "CommentsLabel")
        Me.CommentsLabel.Name = "CommentsLabel"
        '
        'ArrivalDateTextBox
        '
        resources.ApplyResources(Me.ArrivalDateTextBox, "ArrivalDateTextBox")
        Me.ArrivalDateTextBox.Name = "ArrivalDateTextBox"
        Me.ArrivalDateTextBox.ReadOnly = True
        '
        'DepartureDateTextBox
        '
        resources.ApplyResources(Me.DepartureDateTextBox, "DepartureDateTextBox")
        Me.DepartureDateTextBox.Name = "DepartureDateTextBox"
        Me.DepartureDateTextBox.ReadOnly = True
        '
        'DepartingLabel
        '
        resources.ApplyResources(Me.DepartingLabel, "DepartingLabel")
        Me.DepartingLabel.Name = "DepartingLabel"
        '
        'ArrivalCityTextBox
        '
        resources.ApplyResources(Me.ArrivalCityTextBox, "ArrivalCityTextBox")
        Me.ArrivalCityTextBox.Name = "ArrivalCityTextBox"
        Me.ArrivalCityTextBox.ReadOnly = True
        '
        'ArrivalLabel
        '
        resources.ApplyResources(Me.ArrivalLabel, "ArrivalLabel")
        Me.ArrivalLabel.Name = "ArrivalLabel"
        '
        'DepartureCityTextBox
        '
        resources.ApplyResources(Me.DepartureCityTextBox, "DepartureCityTextBox")
        Me.DepartureCityTextBox.Name = "DepartureCityTextBox"
        Me.DepartureCityTextBox.ReadOnly = True
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.FlightInfoGroupBox)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PassengerInfoGroupBox)
        Me.Controls.Add(Me.UltraTree1)
        Me.Name = "Form1"
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PassengerInfoGroupBox.ResumeLayout(False)
        Me.PassengerInfoGroupBox.PerformLayout()
        Me.FlightInfoGroupBox.ResumeLayout(False)
        Me.FlightInfoGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents TreeImageList As System.Windows.Forms.ImageList
    Friend WithEvents FirstNameLabel As System.Windows.Forms.Label
    Friend WithEvents FirstNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LastNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LastNameLabel As System.Windows.Forms.Label
    Friend WithEvents RowTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RowLabel As System.Windows.Forms.Label
    Friend WithEvents SeatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SeatLabel As System.Windows.Forms.Label
    Friend WithEvents WindowTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WindowLabel As System.Windows.Forms.Label
    Friend WithEvents TicketTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TicketLabel As System.Windows.Forms.Label
    Friend WithEvents ClassTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClassLabel As System.Windows.Forms.Label
    Friend WithEvents PassengerInfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents FlightInfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommentsLabel As System.Windows.Forms.Label
    Friend WithEvents ArrivalDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepartureDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepartingLabel As System.Windows.Forms.Label
    Friend WithEvents ArrivalCityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ArrivalLabel As System.Windows.Forms.Label
    Friend WithEvents DepartureCityTextBox As System.Windows.Forms.TextBox
End Class
