' Demonstrates a Code 128 barcode control. On load the form builds the barcode, centers it in the
' center panel and fills a code-type combo from the Code128CodeType enum. Choosing a code type
' sets the barcode's type and swaps the data combo to the matching sample list, selecting its
' first entry, which then reaches the barcode's Data through the data combo's handler. The
' show-text checkbox toggles the barcode's text. The barcode field stays Nothing until Load runs,
' so handlers that can fire earlier must check it.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win

Namespace Infragistics.Samples
Public Class SamplesForm

    ''' <summary>
    ''' Sample strings offered for the Standard code type. The same list instance is reused on every
    ''' switch, so the reference check in cboCodeType_ValueChanged can tell whether the data combo
    ''' already shows it.
    ''' </summary>
    Private _standardData As Object = New List(Of String) From {
        "Code 128",
        "ultraBarcode",
        "Lorem ipsum dolor",
        "!@#$%^&*()",
        "ABCDEFGHIJKLM",
        "The quick brown fox"
    }

    Private _uccData As Object = New List(Of String) From {
        "(11)100518(15)111018(10)17",
        "(00)193745682315478569",
        "(30)65487315(11)100518",
        "(21)4R6A8S1D32A1E5AS3",
        "(403)S321GS6D5F3AA",
        "(8008)65897458265",
        "(97)SD32F1GS6",
        "(423)345(7001)321656"
    }


    Private ultraCode128Barcode As UltraCode128Barcode

    Public Sub New()

        ' Load style settings for this sample
        Using theme As IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)


        'Initialize Sample Info
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    Private Sub SamplesForm_Load( sender As Object,  e As EventArgs) Handles Me.Load
        ultraCode128Barcode = CreateUltraCode128Barcode()
        PanelCenter.ClientArea.Controls.Add(ultraCode128Barcode)

        cboCodeType.DataSource = [Enum].GetValues(GetType(Code128CodeType))
        ' Selecting the barcode's current type here is what gets cboCodeType_ValueChanged to load
        ' the matching data list.
        cboCodeType.Value = ultraCode128Barcode.CodeType
    End Sub

    Private Function CreateUltraCode128Barcode() As UltraCode128Barcode
        Dim bc = New UltraCode128Barcode()

        ' Centers the control: a 400-wide panel and a 100-wide barcode give Left = (400 - 100) / 2
        ' = 150. With Anchor set to None, the control keeps that relative position when the panel
        ' resizes.
        bc.Left = CInt((PanelCenter.Width - bc.Width) / 2)
        bc.Top = CInt((PanelCenter.Height - bc.Height) / 2)

        bc.Anchor = AnchorStyles.None

        Return bc
    End Function

    Private Sub cboData_ValueChanged( sender As Object,  e As EventArgs) Handles cboData.ValueChanged
        ultraCode128Barcode.Data = CStr(cboData.Value)
    End Sub

    Private Sub cboCodeType_ValueChanged( sender As Object,  e As EventArgs) Handles cboCodeType.ValueChanged
        Dim data As List(Of String) = Nothing
        Dim codeType As Code128CodeType = CType(CInt(cboCodeType.Value), Code128CodeType)

        ultraCode128Barcode.CodeType = codeType

        Select Case codeType

            Case Code128CodeType.Standard
                data = CType(_standardData, List(Of String))

            Case Code128CodeType.UCC

                data = CType(_uccData, List(Of String))

        End Select

        ' The list is reassigned only when it differs, so reselecting the same type keeps the
        ' entry the user already chose.
        If cboData.DataSource IsNot data Then
            cboData.DataSource = data

            cboData.Value = data(0)
        End If
    End Sub

    Private Sub cbShowText_CheckedChanged( sender As Object,  e As EventArgs) Handles cbShowText.CheckedChanged
        ' CheckedChanged can arrive before Load has created the barcode.
        If ultraCode128Barcode IsNot Nothing Then
            ultraCode128Barcode.ShowText = cbShowText.Checked
        End If
    End Sub

End Class
End Namespace
