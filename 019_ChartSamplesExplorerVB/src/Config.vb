Imports System.Configuration
Imports System.IO
Imports System.Xml
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Settings and data shared by the samples: where the data files are, the samples catalogue that
''' fills the navigation tree, the chart data tables and the margins the sample forms lay out with.
''' </summary>
Friend Class Config

    ' Space in pixels that the sample forms keep around their charts.
    Public Const LeftMargin As Integer = 10
    Public Const RightMargin As Integer = 10
    Public Const TopMargin As Integer = 10
    Public Const BottomMargin As Integer = 10

    ' The catalogue file, in the DataPath folder.
    Private Const NavigationFileName As String = "Samples.xml"
    ' The rows of the chart data tables, in the DataPath folder.
    Private Const ChartDataFileName As String = "ChartData.xml"

    Private Shared _navigationXml As XmlDocument
    Private Shared _chartDataSet As ChartDataSet

    ''' <summary>
    ''' The data folder: the DataPath setting, taken relative to the folder of this program's
    ''' assembly when it is not a full path.
    ''' </summary>
    Shared ReadOnly Property DataPath() As String
        Get
            Dim folder As String = Path.GetDirectoryName(GetType(Config).Assembly.Location)
            Return Path.Combine(folder, ConfigurationManager.AppSettings("DataPath"))
        End Get
    End Property

    ''' <summary>
    ''' The folder of the images the samples show (gallery thumbnails and chart backgrounds).
    ''' </summary>
    Shared ReadOnly Property ImagePath() As String
        Get
            Return Path.Combine(DataPath, "Images")
        End Get
    End Property

    ''' <summary>
    ''' The samples catalogue, loaded on first use and kept for the life of the program.
    ''' </summary>
    Shared ReadOnly Property NavigationXml() As XmlDocument
        Get
            If _navigationXml Is Nothing Then
                Dim doc As New XmlDocument()
                doc.XmlResolver = Nothing
                doc.Load(Path.Combine(DataPath, NavigationFileName))
                _navigationXml = doc
            End If
            Return _navigationXml
        End Get
    End Property

    ''' <summary>
    ''' The tables the sample charts are bound to, filled from the chart data file on first use.
    ''' </summary>
    Shared ReadOnly Property ChartDataSet() As ChartDataSet
        Get
            If _chartDataSet Is Nothing Then
                Dim data As New ChartDataSet()
                data.ReadXml(Path.Combine(DataPath, ChartDataFileName), XmlReadMode.IgnoreSchema)
                _chartDataSet = data
            End If
            Return _chartDataSet
        End Get
    End Property

    ''' <summary>
    ''' Selects the tree node of the catalogue entry with the given id in the explorer bar docked
    ''' on the parent form; selecting it opens its sample. Throws when the id is not in the
    ''' catalogue; does nothing when no docked explorer bar holds the entry's product group.
    ''' </summary>
    Shared Sub ActivateSampleNode(ByVal nodeid As String, ByVal parent As Control)
        Dim doc As XmlDocument = NavigationXml

        ' The id is matched on any element, so samples, features and categories can be activated.
        Dim node As XmlNode = doc.SelectSingleNode("//*[@id='" & nodeid & "']")
        If node Is Nothing Then
            Throw New Exception(String.Format("The attribute 'id' with a value of '{0}' was not found in the XML document.", nodeid))
        End If

        ' The explorer bar group of the entry is keyed by the id of its productgroup element.
        Do Until node.Name = "productgroup"
            node = node.ParentNode
        Loop

        ' The explorer bar sits on a dockable window inside a docking area of the parent.
        Dim explorerBar As UltraExplorerBar = Nothing
        For Each area As Control In parent.Controls
            If TypeOf area Is WindowDockingArea OrElse TypeOf area Is UnpinnedTabArea Then
                For Each window As Control In area.Controls
                    If TypeOf window Is DockableWindow Then
                        For Each c As Control In window.Controls
                            If TypeOf c Is UltraExplorerBar Then
                                explorerBar = CType(c, UltraExplorerBar)
                                Exit For
                            End If
                        Next
                    End If
                    If explorerBar IsNot Nothing Then Exit For
                Next
            End If
            If explorerBar IsNot Nothing Then Exit For
        Next

        Dim groupKey As String = CType(node, XmlElement).GetAttribute("id")
        If explorerBar Is Nothing OrElse Not explorerBar.Groups.Exists(groupKey) Then
            Return
        End If

        Dim group As UltraExplorerBarGroup = explorerBar.Groups(groupKey)
        explorerBar.SelectedGroup = group
        For Each c As Control In group.Container.Controls
            If TypeOf c Is UltraTree Then
                Dim tree As UltraTree = CType(c, UltraTree)
                Dim sample As UltraTreeNode = tree.GetNodeByKey(nodeid)
                If sample IsNot Nothing Then
                    ' The parent is expanded so the selected node shows; every catalogue entry
                    ' that can be activated sits below a product node.
                    sample.Parent.Expanded = True
                    sample.Expanded = True
                    sample.Selected = True
                    tree.ActiveNode = sample
                End If
            End If
        Next
    End Sub

End Class
