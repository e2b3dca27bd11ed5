' Shows a flight data set in an UltraGrid where clicking column headers sorts by more than one
' column, and exposes the form to the samples host through ISamplesBase. The constructor builds
' the designer controls and then loads and binds the data. Binding raises InitializeLayout, which
' sets the view style, the sort behavior and the hidden columns. A close started by the user only
' hides the form, so the host can call ShowMe again on the same instance.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
Public Class frmSort
    Implements ISamplesBase
    Private m_bInInit As Boolean = True
    Public Sub New()

        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        m_bInInit = False
        InitializeForm()
    End Sub

    Private m_ADOFlights As clsADOFlights
    Private Sub InitializeForm()
        LoadFlightsData()
    End Sub
    Private Sub LoadFlightsData()

        ' The data object is created once and reused if LoadFlightsData runs again.
        If (m_ADOFlights Is Nothing) Then
            m_ADOFlights = New clsADOFlights
        End If
        ' When the database is not found, the grid is left unbound and empty.
        If (m_ADOFlights.DBExists = True) Then
            With m_ADOFlights
                Me.UltraGrid1.SetDataBinding(.GetDataSet, .GetRootTable)
            End With
        End If
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical

        ' SortMulti lets header clicks build a sort on several columns instead of always replacing
        ' the previous sort.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        e.Layout.Bands(0).Columns(0).Header.VisiblePosition = 0
        ' Bands(1) and Bands(2) are indexed directly, so the bound data must produce at least
        ' three bands.
        e.Layout.Bands(1).Columns(0).Hidden = True
        e.Layout.Bands(2).Columns(0).Hidden = True
    End Sub
#Region "ISamplesBase Members"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not (owner Is Nothing) Then Me.Owner = owner
        Me.Show()
        ' Pressing Esc now triggers btnTitle.
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return (Me.lblDescription.Text)
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return (Me.btnTitle.Text)
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Dim strGraphicsPath As String = clsSamplesPath.GraphicsPath + "\Previews\sorting.png"
            ' A new Image is loaded from disk on each read, and FromFile throws if the file is
            ' missing.
            Return Image.FromFile(strGraphicsPath)
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return (Constants_SampleType.SampleType_Feature)
        End Get
    End Property
#End Region

    Private Sub frmSort_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim fe As System.Windows.Forms.FormClosingEventArgs = TryCast(e, System.Windows.Forms.FormClosingEventArgs)
        ' A close that the user started, or one not reported as FormClosingEventArgs, is cancelled
        ' and the form is only hidden; other reasons such as application shutdown close it
        ' normally.
        If fe Is Nothing OrElse fe.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub
End Class
End Namespace
