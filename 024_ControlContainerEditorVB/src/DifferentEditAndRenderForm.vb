Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Shows the grades of each student through a control container editor whose rendering control
''' (a small grid of the grades) differs from its editing control (a GradeEditorUC).
''' </summary>
Public Class DifferentEditAndRenderForm
    Inherits Form

    Private ReadOnly components As New System.ComponentModel.Container()
    Friend WithEvents ultraGrid1 As New UltraGrid()
    Friend WithEvents GradeEditorUC1 As New GradeEditorUC()
    Friend WithEvents gradesRenderingGrid As New UltraGrid()
    Friend ultraControlContainerEditor1 As New UltraControlContainerEditor(components)

    Public Sub New()
        ultraGrid1.Name = "ultraGrid1"
        ultraGrid1.Dock = DockStyle.Fill
        GradeEditorUC1.Name = "GradeEditorUC1"
        GradeEditorUC1.Visible = False
        gradesRenderingGrid.Name = "gradesRenderingGrid"
        gradesRenderingGrid.Visible = False

        ultraControlContainerEditor1.EditingControl = GradeEditorUC1
        ultraControlContainerEditor1.EditingControlPropertyName = "Grades"
        ultraControlContainerEditor1.RenderingControl = gradesRenderingGrid
        ultraControlContainerEditor1.RenderingControlPropertyName = "DataSource"

        Controls.Add(ultraGrid1)
        Controls.Add(GradeEditorUC1)
        Controls.Add(gradesRenderingGrid)
        ClientSize = New Size(600, 350)
        Text = My.Resources.DifferentEditAndRender
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub DifferentEditAndRenderForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim table As New DataTable()
        table.Columns.Add("Name", GetType(String))
        table.Columns("Name").Caption = My.Resources.Name
        ' An Object column, so that the grid shows the grades list in one cell rather than as a child band.
        table.Columns.Add("Grades", GetType(Object))
        table.Columns("Grades").Caption = My.Resources.Grades
        table.Rows.Add(New Object() {"Matt", NewGrades(3.2, 3.5, 3.9)})
        table.Rows.Add(New Object() {"Mike", NewGrades(2.8, 3.1, 3.0)})
        table.Rows.Add(New Object() {"Alan", NewGrades(3.9, 4.0, 3.7)})
        table.Rows.Add(New Object() {"Jessica", NewGrades(3.6, 3.3, 3.8)})

        ultraGrid1.DataSource = table
    End Sub

    Private Sub ultraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ultraGrid1.InitializeLayout
        e.Layout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.RowSizing = RowSizing.AutoFree
        e.Layout.Bands(0).Columns("Grades").EditorComponent = ultraControlContainerEditor1
        e.Layout.Bands(0).PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
    End Sub

    ''' <summary>One set of grades, as the editing control's Grades property gives and takes them.</summary>
    Private Shared Function NewGrades(ByVal fall As Double, ByVal winter As Double, ByVal spring As Double) As List(Of Grades)
        Dim grade As New Grades()
        grade.Fall = fall
        grade.Winter = winter
        grade.Spring = spring
        Return New List(Of Grades)(New Grades() {grade})
    End Function
End Class
