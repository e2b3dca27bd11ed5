''' <summary>
''' On load, applies the style library from GetIsl through StyleManager and shows pi in textBox9.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim styles As New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(styles.GetIsl())
        Me.textBox9.Text = Math.PI.ToString()
    End Sub
End Class
