Imports Infragistics.Math



''' <summary>
''' Application main form.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Initializes a new instance of the <see cref="frmMain"/> class.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Me.Paint, AddressOf frmMain_Paint
        ' Calculates the sample when the form loads.
        btnCalculate_Click(Me, Nothing)
    End Sub


    Private Sub frmMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Draws the matrix sign.
        Dim penBlack As Pen = New Pen(Brushes.Black, 2)
        penBlack.StartCap = Drawing2D.LineCap.SquareAnchor
        penBlack.EndCap = Drawing2D.LineCap.SquareAnchor
        Dim penGrey As Pen = New Pen(Brushes.Gray, 2)
        e.Graphics.DrawLine(penBlack, New Point(6, 164), New Point(6, 214))
        e.Graphics.DrawLine(penGrey, New Point(205, 164), New Point(205, 250))
        e.Graphics.DrawLine(penBlack, New Point(215, 195), New Point(215, 250))

        ' The pens are created and disposed on every repaint.
        penBlack.Dispose()
        penGrey.Dispose()
    End Sub

    ''' <summary>
    ''' Handles the <see cref="UltraButton.Click" /> event of the btnCalculate control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim coefficients As Double(,) = New Double(1, 1) {}
        ' Gets the input values.
        Try
            ' Values are parsed with the current culture. A bad entry shows the warning and leaves
            ' every result box unchanged.
            coefficients(0, 0) = Double.Parse(tb1.Text)
            coefficients(0, 1) = Double.Parse(tb2.Text)
            coefficients(1, 0) = Double.Parse(tb4.Text)
            coefficients(1, 1) = Double.Parse(tb5.Text)
        Catch ex As FormatException
            MessageBox.Show(My.Resources.ErrorInvalidValue, My.Resources._Error)
            Exit Sub
        End Try

        ' Matrix 
        Dim m0 As Matrix = New Matrix(coefficients)
        Dim constants As Double() = New Double(1) {}
        ' Gets the input values.
        Try
            constants(0) = Double.Parse(tb3.Text)
            constants(1) = Double.Parse(tb6.Text)
        Catch ex As FormatException
            MessageBox.Show(My.Resources.ErrorInvalidValue, My.Resources._Error)
            Exit Sub
        End Try
        ' Matrix B
        Dim m1 As Infragistics.Math.Vector = New Infragistics.Math.Vector(constants, New Integer() {2, 1})
        Dim d As Double = Compute.Determinant(m0)
        ' The determinant is shown with two places and banker's rounding, so 0.125 displays as
        ' 0.12. The unrounded d is still used below.
        tb7.Text = Math.Round(d, 2, MidpointRounding.ToEven).ToString()


        ' Only an exactly zero determinant stops here. The result boxes are cleared so values from
        ' an earlier system don't stay on screen.
        If d = 0 Then
            ' The determinant is equal to 0, so the system hasn't a solution.
            tBlock1.Text = My.Resources.DeterminantIs0
            tb8.Text = ""
            tb9.Text = ""
            Return
        End If

        tBlock1.Text = My.Resources.Determinant

        ' Obtains the matrix of cofactors.
        Dim cofactors As Double(,) = New Double(1, 1) {}

        ' For 2x+y=3 and x+3y=4 the determinant is 5 and the cofactors are [[3,-1],[-1,2]]. The
        ' transposed cofactors divided by 5, times [3,4], give x=1 and y=1.
        For i As Integer = 0 To coefficients.GetLength(0) - 1

            For j As Integer = 0 To coefficients.GetLength(1) - 1
                cofactors(i, j) = Compute.CofactorMatrix(m0, i, j)
            Next
        Next


        ' Calculates solutions of the unknown values with transposed matrix of cofactors, determinant and matrix B.
        ' Obtains inverse matrix with transposed matrix of cofactors and determinant.
        Dim cmX As ComplexMatrix = CType(Compute.MatrixProduct(Compute.Transpose(New Matrix(cofactors)).Multiply(1 / d), m1), ComplexMatrix)

        ' Only the real part of each entry is shown.
        tb8.Text = Math.Round(cmX(0).Re, 2, MidpointRounding.ToEven).ToString()
        tb9.Text = Math.Round(cmX(1).Re, 2, MidpointRounding.ToEven).ToString()

    End Sub

End Class
