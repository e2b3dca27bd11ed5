''' <summary>
''' Configures the grid when its layout initializes: it hides the caption and row selectors, centers
''' cell text, sizes rows to fit DateTimeUC1, and edits "Next Appointment" through
''' ultraControlContainerEditor1, with column captions taken from resources.
''' </summary>
Public Class EditingControlForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

        e.Layout.Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        ' Matching the default row height to DateTimeUC1 lets the hosted control fit inside each
        ' row.
        e.Layout.Override.DefaultRowHeight = DateTimeUC1.Height

        e.Layout.Bands(0).Columns("Name").Header.Caption = My.Resources.Name
        ' The cells of this column are edited through the container editor rather than the default
        ' editor.
        e.Layout.Bands(0).Columns("Next Appointment").EditorComponent = ultraControlContainerEditor1
        e.Layout.Bands(0).Columns("Next Appointment").Header.Caption = My.Resources.NextAppointment
    End Sub

End Class
