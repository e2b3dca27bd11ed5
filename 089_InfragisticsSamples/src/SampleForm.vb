Imports System.IO
Imports Infragistics.Controls.Barcodes
Imports Infragistics.Win

Public Class SampleForm

    ''' <summary>
    ''' The constructor "Sub New" changes the appearance of the library 
    ''' with the given theme(*.isl file).
    ''' </summary>
    ''' <remarks>
    ''' Reading a theme(*.isl file) from either file system or resource file. 
    ''' *Update the resx file with a icl file to read theme from a resource file. 
    ''' Eg: read the comment in below function to update with ice file.  
    ''' <code>
    ''' Dim theme As Stream = SampleBrowser.Extension.ResourceManager.GetTheme("SampleBrowser.isl";)
    ''' </code>
    ''' </remarks>
    Public Sub New()
        
        Using theme As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' When no theme stream is returned, loading is skipped and the default appearance stays.
            If theme IsNot Nothing Then
                AppStyling.StyleManager.Load(theme)
            End If
        End Using
        ' InitializeForm must run after InitializeComponent, because it uses UltraFormManager1,
        ' the splitters and sampleInfo, which are created there.
        Me.InitializeComponent()
        Me.InitializeForm()
    End Sub

    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    ''' <summary>
    ''' Data is set before the handlers are attached, so this first value is not logged in lbEvents.
    ''' </summary>
    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set the Data to a random 8-character value on Load
        ' The Data value is what will actually be encoded as a barcode
        Barcode.Data = Guid.NewGuid().ToString().Substring(0, 8).ToUpperInvariant()

        ' Handle the Barcode DataChanged event to be notified when the Data property is changed
        AddHandler Barcode.DataChanged, AddressOf Barcode_DataChanged

        ' Handle the Barcode ErrorMessageDisplaying event to be notified when the Data property is set to an invalid value
        ' and an ErrorMessage is displayed in its place
        AddHandler Barcode.ErrorMessageDisplaying, AddressOf Barcode_ErrorMessageDisplaying

    End Sub

    ''' <summary>
    ''' Handle the Barcode ErrorMessageDisplaying event to be notified when the Data property is set 
    ''' to an invalid value and an ErrorMessage is displayed in its place
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Barcode_ErrorMessageDisplaying(sender As Object, e As ErrorMessageDisplayingEventArgs)
        lbEvents.Items.Add(String.Format("ErrorMessageDisplaying Event: {0} - {1} ", Barcode.Data, e.ErrorMessage))
    End Sub

    ''' <summary>
    ''' Handle the Barcode DataChanged event to be notified when the Data property is changed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Barcode_DataChanged(sender As Object, e As Controls.Barcodes.DataChangedEventArgs)
        lbEvents.Items.Add(String.Format("DataChanged Event: {0} ", e.NewData))
    End Sub

    ''' <summary>
    ''' Set the Data to a random 8-character value
    ''' The Data value is what will actually be encoded as a barcode
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnValid_Click(sender As Object, e As EventArgs) Handles btnValid.Click
        ' Guid.ToString() begins with 32 hex digits, so the first 8 characters are always 0-9 and
        ' a-f with no hyphen. Upper-casing gives 0-9 and A-F, all of which Code 39 can encode.
        Barcode.Data = Guid.NewGuid().ToString().Substring(0, 8).ToUpperInvariant()
    End Sub

    ''' <summary>
    ''' Set the Data to a random 8-character value that is all lower case such that 
    ''' both DataChanged and ErrorMessageDisplaying events will be raised because 
    ''' the Data is not a valid value
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnInvalid_Click(sender As Object, e As EventArgs) Handles btnInvalid.Click
        ' Lower-casing leaves the hex letters a-f in lower case. If all eight characters happen to
        ' be digits, the value has no lower case at all.
        Barcode.Data = Guid.NewGuid().ToString().Substring(0, 8).ToLowerInvariant()
    End Sub

    Private Sub btnClear_Click_1(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Only the log is cleared. The barcode keeps its current Data.
        lbEvents.Items.Clear()
    End Sub

End Class
