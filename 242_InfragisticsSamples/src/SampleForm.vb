Imports Infragistics.Win.AppStyling
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Extension
Imports System.IO

''' <summary>
''' Demo form: the code type combo picks one of four sample lists, and the data combo drives the
''' barcode.
''' </summary>
Public Class SampleForm

    ' List with unique barcode ID's for all codes
    Private _ean13Data As Object = New List(Of String) From {"144178012098", "530228761030", "174100509647", "560909171074", "509647174100", "112457891129" _
        , "247566241028", "309738752107", "801685281009", "690627818107", "695256908100", "122658251076"}

    ''' <summary>
    ''' Each EAN-8 sample is 7 digits, 12-digit entries above are EAN-13; the lists are stored as
    ''' Object and cast back when selected.
    ''' </summary>
    Private _ean8Data As Object = New List(Of String) From {"1441780", "5302287", "6471509", "5609091", "5096471", "1124578" _
        , "2475662", "8752107", "8016852", "6906278", "6952569", "8251076" _
        , "9983206", "2457979", "8449736", "9302106", "1326748", "4464661"}

    ''' <summary>
    ''' UPC-A samples are 11 digits each.
    ''' </summary>
    Private _upcAData As Object = New List(Of String) From {"14417812098", "30228761030", "50947174100", "56009171074", "74100509647", "12457891129" _
        , "24766241028", "30938752107", "80168581009", "90627818107", "69556908100", "12258251076"}

    ''' <summary>
    ''' UPC-E samples are 7 digits, all starting with 0.
    ''' </summary>
    Private _upcEData As Object = New List(Of String) From {"0441780", "0302287", "0696471", "0609091", "0196471", "0124578" _
        , "0475662", "0752107", "0016852", "0906278", "0952569", "0251076"}


    ''' <summary>
    ''' Constructor
    ''' </summary>
	Public Sub New()
        'Load Theme.
        Dim stream As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' When the theme resource is not found, the form keeps its default styling.
        If (stream IsNot Nothing) Then
            StyleManager.Load(stream)
            stream.Dispose()
        End If

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()

	End Sub

    ''' <summary>
    ''' Initialize some prop settings before showing the form.
    ''' </summary>
    Public Sub InitializeForm()

        ' Title and Description
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' Load Images to Splitters To Show The Exact Designed Images Instead of the General Images Provided By The User.
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Load Sample Descriptions.
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    ''' <summary>
    ''' Setting the code type here raises cboCodeType_ValueChanged, which replaces the designer's
    ''' UPC-A default and its data.
    ''' </summary>
    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' Populate the CodeType combo with all values existing in the enumeration
        Me.cboCodeType.DataSource = System.Enum.GetValues(GetType(EanUpcCodeType))
        ' Set default code type to EAN-13 (index of 0)
        Me.cboCodeType.Value = EanUpcCodeType.Ean13

    End Sub

    ''' <summary>
    ''' Set the new data to be displayed in the barcode
    ''' </summary>
    Private Sub cboData_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboData.ValueChanged

        ' Set the new data to the barcode
        Barcode.Data = CStr(Me.cboData.Value)

    End Sub
    ''' <summary>
    ''' Set the new code type to be displayed in the barcode
    ''' </summary>
    Private Sub cboCodeType_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboCodeType.ValueChanged

        ' Convert the value from the combo, to an EanUpcCodeType value
        Dim codeType As EanUpcCodeType = CType(CInt(Me.cboCodeType.Value), EanUpcCodeType)

        ' Set the code type for the barcode
        Me.Barcode.CodeType = codeType

        ' Populate available barcode ID values based on code type, so that other property settings
        '   fall into appropriate ranges.
        Dim newData As List(Of String) = Nothing
        ' Each list's digit count matches its code type, so the barcode never gets data sized for
        ' another type.
        Select Case codeType
            Case EanUpcCodeType.Ean13
                newData = CType(_ean13Data, List(Of String))
            Case EanUpcCodeType.Ean8
                newData = CType(Me._ean8Data, List(Of String))
            Case EanUpcCodeType.UpcA
                newData = CType(Me._upcAData, List(Of String))
            Case EanUpcCodeType.UpcE
                newData = CType(Me._upcEData, List(Of String))
        End Select
        Me.cboData.DataSource = newData
        ' Selecting the first entry raises cboData_ValueChanged, so the barcode redraws with data
        ' for the new type.
        Me.cboData.Value = newData(0)

    End Sub

End Class
