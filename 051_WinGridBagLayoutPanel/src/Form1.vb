' Shows one of four demo panels at a time, docked to fill its area, along with a matching
' description text from the resources. Loading the form shows the Insets panel. Clicking an
' explorer bar item picks a panel by the item's key.
Imports Infragistics.Win

''' <summary>
''' Form1 Class
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Used by both handlers to look up description text by resource name.
    ''' </summary>
    Private rm As Resources.ResourceManager = My.Resources.Resources.ResourceManager

    ''' <summary>
    ''' Form1 Constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Initialize Components.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Explorer bar item click.
    ''' </summary>
    Private Sub ultraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        ' An item key that matches none of the four branches leaves the current panel and label
        ' unchanged.
        If e.Item.Key = "Insets" Then
            ' The other panels are hidden before the chosen one is shown and docked Fill, so only
            ' one panel occupies the area.
            Me.ultraPanel2.Visible = False
            Me.ultraPanel3.Visible = False
            Me.ultraPanel4.Visible = False
            Me.ultraPanel1.Visible = True
            Me.ultraPanel1.Dock = DockStyle.Fill
            Me.ultraLabel1.Text = rm.GetString("InsetsDescription")
        ElseIf e.Item.Key = "Anchor" Then
            Me.ultraPanel1.Visible = False
            Me.ultraPanel3.Visible = False
            Me.ultraPanel4.Visible = False
            Me.ultraPanel2.Visible = True
            Me.ultraPanel2.Dock = DockStyle.Fill
            Me.ultraLabel1.Text = rm.GetString("AnchorDescription")
        ElseIf e.Item.Key = "PreferredSize" Then
            Me.ultraPanel1.Visible = False
            Me.ultraPanel2.Visible = False
            Me.ultraPanel4.Visible = False
            Me.ultraPanel3.Visible = True
            Me.ultraPanel3.Dock = DockStyle.Fill
            Me.ultraLabel1.Text = rm.GetString("PreferredSizeDescription")
        ElseIf e.Item.Key = "Weight" Then
            Me.ultraPanel1.Visible = False
            Me.ultraPanel2.Visible = False
            Me.ultraPanel3.Visible = False
            Me.ultraPanel4.Visible = True
            Me.ultraPanel4.Dock = DockStyle.Fill
            Me.ultraLabel1.Text = rm.GetString("WeightDescription")
        End If
    End Sub

    ''' <summary>
    ''' Form load.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Load repeats the Insets branch, so the form opens in the same state as clicking the
        ' Insets item.
        Me.ultraPanel2.Visible = False
        Me.ultraPanel3.Visible = False
        Me.ultraPanel4.Visible = False
        Me.ultraPanel1.Visible = True
        Me.ultraPanel1.Dock = DockStyle.Fill
        Me.ultraLabel1.Text = rm.GetString("InsetsDescription")
    End Sub

End Class
