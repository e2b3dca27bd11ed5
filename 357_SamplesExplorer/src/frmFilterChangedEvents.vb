Imports System.IO
Imports System.Xml


Namespace SamplesExplorer
Public Class frmFilterChangedEvents
    Implements ISamplesBase

#Region " Private Methods"

    Private Function ParseUNDataXML(ByVal filename As String) As DataTable
        'This function is similar to the one used in the article
        'Localizing the GridTables Section of your VB.NET Application (Visual Studio 2003)
        ' and modified for Visual Studio 2005. 
        Dim table As New DataTable
        Dim currRow As DataRow = Nothing
        ' ReadWrite sharing lets the file open even while another process holds it open for
        ' writing.
        Dim fs As New System.IO.FileStream(filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim doc As New XmlDocument
        ' With no resolver, loading never fetches external DTDs or entities that the file refers
        ' to.
        doc.XmlResolver = Nothing
        doc.Load(fs)
        fs.Close()

        Dim records As XmlNodeList = doc.GetElementsByTagName("record")

        Dim i As Integer
        For i = 0 To records.Count - 1
            Dim attributes As XmlAttributeCollection = records(i).Attributes

            For Each currNode As XmlNode In records(i).ChildNodes
                ' Columns come from the first attribute of each child node. The loop stops at the
                ' first name already present, so in practice only the first record defines the
                ' columns and their order.
                If table.Columns.Contains(currNode.Attributes(0).Value) Then
                    Exit For
                Else
                    table.Columns.Add(currNode.Attributes(0).Value)
                End If
            Next currNode

            currRow = table.NewRow()

            Dim j As Integer
            For j = 0 To records(i).ChildNodes.Count - 1
                'Used the InnerText property for populating the Datatable, 
                'otherwise xml tags (like <strong></strong>) will be populated in some of the 
                'database fields and the UNDataXMLReader sample does not navigate. This will apply in 
                'XMLLoadOnDemandVirtualBinding sample and XMLHierarchicalData sample. 
                ' Tracker # NAS20081-6628
                Dim itemValue As String = records(i).ChildNodes(j).InnerText
                ' Values are placed by position, so every record must list its child nodes in the
                ' same order as the first record and have no more of them than there are columns.
                currRow(j) = itemValue
            Next j
            table.Rows.Add(currRow)
        Next i
        Return table
    End Function

#End Region

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmFilterChangedEvents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Inorder to read the data from the XML file we have to obtain the file path from the registry entry.
        ' The path will change between different versions of the Infragistics software
        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.ClassesRoot
        Dim version As String = "20.2"
        key = key.OpenSubKey(String.Format("Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version{0}\WinDataDir", version), False)
        ' The folder path is the default (unnamed) value of the key.
        ' Without the registry key (under Mono) the WinDataDir setting names the data folder beside the exe.
        Dim path As String = If(key Is Nothing, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, System.Configuration.ConfigurationManager.AppSettings("WinDataDir")), TryCast(key.GetValue(String.Empty), String))

        ' For Infragistics' Grid control, it is easy to bind to the DataTable returned by the ParseUNDataXML method, 
        'because UltraGrid has a collection of columns (Displaylayout.Bands[0].Columns) that you can use to further extend or limit the columns that are displayed.
        gridData.DataSource = ParseUNDataXML(path & "\IMF_ExchangeRates.xml")
        ' The first column is loaded but never shown.
        gridData.DisplayLayout.Bands(0).Columns(0).Hidden = True
        gridData.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
    End Sub

    Private Sub gridData_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles gridData.AfterRowFilterChanged
        ' The event can arrive without a rows collection. In that case there is nothing to shade
        ' or clear.
        If e.Rows Is Nothing Then
            Return
        End If

        ' If no condition is specified, reset the backcolor of all rows. 
        ' Loop through each Condition and see if it contains any filter conditions 
        Dim isNoFilterCondition As Boolean = False
        Dim cf As Infragistics.Win.UltraWinGrid.ColumnFilter
        ' Despite its name, isNoFilterCondition ends True as soon as any column has at least one
        ' condition.
        For Each filterObject As Object In gridData.DisplayLayout.Bands(0).ColumnFilters.All
            cf = TryCast(filterObject, Infragistics.Win.UltraWinGrid.ColumnFilter)
            If cf.FilterConditions.Count > 0 Then
                isNoFilterCondition = True
                Exit For
            End If
        Next filterObject
        If isNoFilterCondition = False Then
            ' Once no column has a condition left, the shading is cleared from every row passed in
            ' the event.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                If Not row.Appearance.BackColor = Color.Empty Then
                    row.Appearance.BackColor = Color.Empty
                End If
            Next row
        Else
            ' Set the background color of rows to Salmon if Currency is less than 1.00 
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                ' Column 5 is parsed with the current culture. A value of 0.85 shades the row, but
                ' 1.00 does not, and a row already shaded keeps its colour while any filter stays
                ' active.
                If Double.Parse(row.Cells(5).Value.ToString()) < 1 Then
                    row.Appearance.BackColor = Color.Salmon
                End If
            Next row
        End If
    End Sub

#Region "ISamplesBase Implementation"

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If
        MyBase.Show()
    End Sub

#End Region

#Region "I.NET Sample Browser Properties"

    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmFilterChangedEvents_Description
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.btnTitle.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            Return System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\" & "Grid_FilterChangedEvents" & ".png")
        End Get
    End Property

#End Region

End Class
End Namespace
