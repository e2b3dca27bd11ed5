Partial Public Class Form1

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim styleLibrary As New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())
        ' Runtime formulas are attached on Load, after InitializeComponent has created and named
        ' every box they refer to.
        CreateFormulas()
    End Sub

    ''' <summary>
    ''' The grand total sums four group totals, two set in the designer and two set here. Totals of
    ''' 10, 20, 30 and 40 show 100.
    ''' </summary>
    Private Sub CreateFormulas()
        CreateAdditionFormulas()
        CreateSumFunctionFormulas()

        ' Set the Property of the Total textbox using Text property
        SetPropertyName(txtGrandTotal, "Text")
        'Set the Formula of the Total textbox using Sum function 
        SetFormula(txtGrandTotal, "sum ( [//txtAdditionTotal] , [//txtSumFunctionTotal], [//txtAdditionRTTotal] , [//txtSumFunctionRTTotal] ) ")
    End Sub

    Private Sub CreateAdditionFormulas()
        ' Set the Property of the textboxes in regular Addition Group using Text property
        SetPropertyName(txtAdditionRT1, "Text")
        SetPropertyName(txtAdditionRT2, "Text")
        SetPropertyName(txtAdditionRT3, "Text")
        SetPropertyName(txtAdditionRT4, "Text")

        ' Set the Property of the Total textbox using Text property
        SetPropertyName(txtAdditionRTTotal, "Text")
        'Set the Formula by Adding all the textboxes in regular Addition Group 
        SetFormula(txtAdditionRTTotal, "[//txtAdditionRT1] + [//txtAdditionRT2] + [//txtAdditionRT3] + [//txtAdditionRT4]")
    End Sub


    Private Sub CreateSumFunctionFormulas()
        ' Set the Property of the textboxes in regular Sum Function Group using Text property
        SetPropertyName(txtSumFunctionRT1, "Text")
        SetPropertyName(txtSumFunctionRT2, "Text")
        SetPropertyName(txtSumFunctionRT3, "Text")
        SetPropertyName(txtSumFunctionRT4, "Text")

        ' Set the Property of the Total textbox using Text property
        SetPropertyName(txtSumFunctionRTTotal, "Text")
        'Set the Formula of the Total textbox using Sum function 
        SetFormula(txtSumFunctionRTTotal, "sum( [//txtSumFunctionRT1] , [//txtSumFunctionRT2] , [//txtSumFunctionRT3] , [//txtSumFunctionRT4] )")
    End Sub

    ''' <summary>
    ''' Formulas refer to boxes by their Name, so renaming a box means updating every formula string
    ''' that mentions it.
    ''' </summary>
    Private Sub SetPropertyName(ByVal control As System.Windows.Forms.Control, ByVal propertyName As String)
        ultraCalcManager1.GetCalcSettings(control).PropertyName = propertyName
    End Sub

    Private Sub SetFormula(ByVal control As System.Windows.Forms.Control, ByVal formula As String)
        ultraCalcManager1.GetCalcSettings(control).Formula = formula
    End Sub

End Class
