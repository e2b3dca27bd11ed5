' Presents a sample form that loads employees and their orders from the Northwind Access database
' into one dataset, and gives the samples browser its title, description, type and preview image
' through ISamplesBase. The constructor and every ShowMe call both run InitializeForm, so the data
' is reloaded each time the form is shown. A close by the user only hides the form, which keeps
' the same instance available for later ShowMe calls.
Namespace SamplesExplorer
Public Class frmRowLayoutGroups
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    'This is the connection string used to make the connection.
    Private Const ODC_CONNECTIONSTRING As String = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
        ";User ID=Admin;Data Source={0}NWind.mdb;Mode=Share Deny None;Extended Properties=""""" & _
        ";Jet OLEDB:System database="""";Jet OLEDB:Registry Path=" & _
        """"";Jet OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database " & _
        "Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transacti" & _
        "ons=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;J" & _
        "et OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet " & _
        "OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"


    'New Instance constructor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        InitializeForm()
    End Sub

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not owner Is Nothing Then
            Me.Owner = owner
        End If
        InitializeForm()
        Me.Show()
        ' Pressing Escape then clicks btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return lblDescription.Text
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Image.FromFile loads a new image on every read and throws if the PNG is missing from
            ' the Previews folder.
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\GroupsInRowLayout.PNG")
        End Get
    End Property

    Private Sub InitializeForm()
        ' Fill opens and closes a closed connection itself, so this shared connection is not left
        ' open.
        ' Mono has no OleDb: with the EmployeesDataFile setting the table adapters read that data file.
        If String.IsNullOrEmpty(System.Configuration.ConfigurationManager.AppSettings("EmployeesDataFile")) Then
        Dim connect As New System.Data.OleDb.OleDbConnection
        ' The {0} placeholder sits directly before NWind.mdb, so AccessDBPath must already end
        ' with a path separator; for example C:\Data\ gives C:\Data\NWind.mdb.
        connect.ConnectionString = String.Format(ODC_CONNECTIONSTRING, clsSamplesPath.AccessDBPath)
        Me.employeesTableAdapter1.Connection = connect
        Me.ordersTableAdapter1.Connection = connect
        End If
        Me.employeesTableAdapter1.Fill(Me.dsEmployees1.Employees)
        Me.ordersTableAdapter1.Fill(Me.dsEmployees1.Orders)
    End Sub

    Private Sub frmRowLayoutGroups_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closes with any other reason, such as application exit, go through normally. A user
        ' close is cancelled and the form is hidden instead.
        If Not e.CloseReason = CloseReason.UserClosing Then Exit Sub

        e.Cancel = True
        Me.Visible = False
    End Sub

End Class
End Namespace
