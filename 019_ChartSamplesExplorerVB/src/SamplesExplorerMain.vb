' Builds the samples browser's navigation from an XML document and opens the chosen sample as an
' MDI child form. On load, and again on the Refresh Navigation tool, LoadSamplesNavigationTree
' rebuilds one explorer bar group per visible product group, each holding an UltraTree of
' products, categories, features and samples. Every tree node's Tag holds a type name taken from
' the XML, and all trees share samplestree_AfterSelect, which reuses an open child of that type or
' creates one by reflection. Load builds the trees before it calls Config.ActivateSampleNode for
' the configured default form.
Imports System.IO
Imports System.ComponentModel

Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinToolbars
Imports System.Xml
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDock
Imports System.Configuration
Imports System.Collections.Generic

Partial Public Class SamplesExplorerMain

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Handles the AfterNodeSelect event of the samplestree control.
    ''' Loads the control into a new MDI child window.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="Infragistics.Win.UltraWinTree.SelectEventArgs"/> instance containing the event data.</param>    
    Protected Sub samplestree_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs)

        ' The Tag is the element's "type" attribute; GetAttribute returns an empty string when
        ' that attribute is absent, so grouping nodes without a type open nothing when selected.
        If e.NewSelections(0).Tag.ToString().Length > 0 Then
            Try
                ' An open child is matched by its full type name against the Tag, so each sample
                ' type has at most one window opened from here, and selecting it again just brings
                ' that window forward.
                For Each aForm As Form In Me.MdiChildren
                    If aForm.GetType().ToString() = e.NewSelections(0).Tag.ToString() Then
                        aForm.Show()
                        aForm.Focus()
                        Return
                    End If
                Next
                ' Type.GetType with throwOnError True raises an exception for an unknown name,
                ' CreateInstance with True also accepts a non-public parameterless constructor,
                ' and DirectCast fails if the type is not a Form; every such failure lands in the
                ' Catch below.
                Dim control As Form = DirectCast(Activator.CreateInstance(Type.GetType(e.NewSelections(0).Tag.ToString(), True), True), Form)
                control.MdiParent = Me
                control.Show()
            Catch ex As Exception
                ' Any failure to find, build or show the form is reported to the user and the
                ' selection is otherwise ignored.
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub 'samplestree_AfterSelect

    ''' <summary>
    ''' Form Load Event
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The trees are built first, so a default sample can be activated against nodes that
        ' already exist.
        LoadSamplesNavigationTree()

        ' Boolean.Parse accepts only "True" or "False" in any letter case; a missing or other
        ' value raises an exception here.
        If [Boolean].Parse(ConfigurationManager.AppSettings("ShowDefaultForm")) Then
            Config.ActivateSampleNode(ConfigurationManager.AppSettings("DefaultForm"), Me)
        End If

    End Sub 'Form1_Load

    ''' <summary>
    ''' The Sample Browser main form ToolClick Method
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="Infragistics.Win.UltraWinToolbars.ToolClickEventArgs"/> instance containing the event data.</param>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        ' Tool keys are matched as exact strings, so they must equal the keys defined on the
        ' toolbar tools; other keys do nothing.
        Select Case e.Tool.Key
            Case "Exit"
                Application.Exit()
            Case "Refresh Navigation"
                ' Rebuilding discards all current groups and trees, so edits to the navigation
                ' data show up without restarting.
                LoadSamplesNavigationTree()
        End Select
    End Sub


    ''' <summary>
    ''' Loads the samples navigation tree.
    ''' </summary>
    Private Sub LoadSamplesNavigationTree()


        ' Container panes are collected before the groups are cleared, because after Clear the
        ' groups no longer give access to them; disposing them afterwards also disposes their
        ' trees, so repeated refreshes do not pile up old panes.
        Dim oldPanes As New List(Of UltraExplorerBarContainerControl)()
        For Each oldGroup As UltraExplorerBarGroup In Me.ultraExplorerBar1.Groups
            If oldGroup.Container IsNot Nothing Then
                oldPanes.Add(oldGroup.Container)
            End If
        Next
        Me.ultraExplorerBar1.Groups.Clear()
        For Each oldPane As UltraExplorerBarContainerControl In oldPanes
            oldPane.Dispose()
        Next

        Dim navigationXmlDocument As XmlDocument = Nothing

        Try
            ' Any exception from reading the navigation data is treated as a missing data file;
            ' the message shows the full path built from the DataPath setting, and the bar is left
            ' empty.
            navigationXmlDocument = Config.NavigationXml
        Catch
            MessageBox.Show(Me, [String].Format("The samples browser data file could not be found here: {0}", Path.GetFullPath(ConfigurationManager.AppSettings("DataPath"))))
            Return
        End Try


        ' The XML elements are in a default namespace, so XPath needs a prefix bound to that
        ' namespace; "d" is the prefix used in every query below.
        Dim namespaceMgr As New XmlNamespaceManager(navigationXmlDocument.NameTable)
        namespaceMgr.AddNamespace("d", "http://tempuri.org/Samples.xsd")
        Dim productGroupNodes As XmlNodeList = navigationXmlDocument.SelectNodes("//d:samples/d:productgroup", namespaceMgr)


        For Each productGroupNode As XmlNode In productGroupNodes
            ' Convert.ToBoolean needs "True" or "False" text here; a false value skips the whole
            ' product group with everything beneath it, and the same rule holds at every lower
            ' level.
            Dim visible As Boolean = Convert.ToBoolean(DirectCast(productGroupNode, XmlElement).GetAttribute("visible"))
            If visible Then

                Dim exploreBarPane As New UltraExplorerBarContainerControl()
                ' The pane is added to the explorer bar's controls before it is assigned to a
                ' group as that group's container below.
                Me.ultraExplorerBar1.Controls.Add(exploreBarPane)

                Dim samplestree As New UltraTree()
                samplestree.Dock = DockStyle.Fill
                ' Every group's tree uses the same handler, so selection works the same way
                ' whichever group is open.
                AddHandler samplestree.AfterSelect, AddressOf samplestree_AfterSelect
                samplestree.NodeConnectorStyle = NodeConnectorStyle.None
                samplestree.Override.ActiveNodeAppearance.BackColor = Color.DarkBlue
                samplestree.Override.ActiveNodeAppearance.ForeColor = Color.Yellow
                samplestree.Override.ActiveNodeAppearance.FontData.Bold = DefaultableBoolean.False
                samplestree.Override.NodeAppearance.ImageBackgroundAlpha = Infragistics.Win.Alpha.Opaque

                exploreBarPane.Controls.Add(samplestree)

                'Add a new explorer bar group for this product group and associate the new tree control
                Dim explorerBarGroup As New UltraExplorerBarGroup()
                explorerBarGroup.Text = DirectCast(productGroupNode, XmlElement).GetAttribute("name")
                explorerBarGroup.Key = DirectCast(productGroupNode, XmlElement).GetAttribute("id")

                'Set product icon if available
                Dim iconIndexText As String = DirectCast(productGroupNode, XmlElement).GetAttribute("iconindex")
                ' An absent icon index gives no header image; otherwise it must parse as an
                ' integer, and it is used only below the image count, e.g. index 2 with three
                ' images sets image 2, while index 5 sets none.
                If iconIndexText <> "" Then
                    Dim iconIndex As Integer = Int32.Parse(iconIndexText)
                    If iconIndex < Me.imageListExplorerBar.Images.Count AndAlso Not Me.imageListExplorerBar.Images(iconIndex) Is Nothing Then
                        explorerBarGroup.Settings.AppearancesLarge.HeaderAppearance.Image = Me.imageListExplorerBar.Images(iconIndex)
                        explorerBarGroup.Settings.AppearancesLarge.SelectedHeaderAppearance.Image = Me.imageListExplorerBar.Images(iconIndex)
                    End If
                End If

                ' ControlContainer style makes the group show its pane, with the tree inside,
                ' instead of a list of items.
                explorerBarGroup.Settings.Style = GroupStyle.ControlContainer
                explorerBarGroup.Container = exploreBarPane
                Me.ultraExplorerBar1.Groups.Add(explorerBarGroup)

                Dim productNodes As XmlNodeList = productGroupNode.SelectNodes("d:product", namespaceMgr)
                For Each productNode As XmlNode In productNodes
                    Dim visibleProduct As Boolean = Convert.ToBoolean(DirectCast(productNode, XmlElement).GetAttribute("visible"))
                    If visibleProduct Then
                        ' Each node takes the element's id as its key and its name as the
                        ' displayed text.
                        Dim productNodeTreeViewNode As New UltraTreeNode(DirectCast(productNode, XmlElement).GetAttribute("id"), DirectCast(productNode, XmlElement).GetAttribute("name"))
                        productNodeTreeViewNode.Tag = DirectCast(productNode, XmlElement).GetAttribute("type")
                        ' Image 1 marks product, category and feature nodes, while image 0 marks
                        ' sample nodes.
                        If Me.imageListTreeView.Images(1) IsNot Nothing Then
                            productNodeTreeViewNode.LeftImages.Add(Me.imageListTreeView.Images(1))
                        End If
                        ' Only product nodes start expanded, so their categories are visible at
                        ' once, while deeper levels stay collapsed.
                        productNodeTreeViewNode.Expanded = True
                        productNodeTreeViewNode.Override.NodeAppearance.FontData.Bold = DefaultableBoolean.False
                        samplestree.Nodes.Add(productNodeTreeViewNode)

                        Dim categoryNodes As XmlNodeList = productNode.SelectNodes("d:category", namespaceMgr)

                        For Each categoryNode As XmlNode In categoryNodes
                            Dim visibleCategory As Boolean = Convert.ToBoolean(DirectCast(categoryNode, XmlElement).GetAttribute("visible"))
                            If visibleCategory Then
                                Dim categoryTreeNode As New UltraTreeNode(DirectCast(categoryNode, XmlElement).GetAttribute("id"), DirectCast(categoryNode, XmlElement).GetAttribute("name"))
                                categoryTreeNode.Tag = DirectCast(categoryNode, XmlElement).GetAttribute("type")
                                If Me.imageListTreeView.Images(1) IsNot Nothing Then
                                    categoryTreeNode.LeftImages.Add(Me.imageListTreeView.Images(1))
                                End If
                                categoryTreeNode.Override.NodeAppearance.FontData.Bold = DefaultableBoolean.False


                                productNodeTreeViewNode.Nodes.Add(categoryTreeNode)

                                Dim featureNodes As XmlNodeList = categoryNode.SelectNodes("d:feature", namespaceMgr)

                                For Each featureNode As XmlNode In featureNodes
                                    Dim visibleFeature As Boolean = Convert.ToBoolean(DirectCast(featureNode, XmlElement).GetAttribute("visible"))
                                    If visibleFeature Then
                                        Dim featureTreeNode As New UltraTreeNode(DirectCast(featureNode, XmlElement).GetAttribute("id"), DirectCast(featureNode, XmlElement).GetAttribute("name"))
                                        featureTreeNode.Tag = DirectCast(featureNode, XmlElement).GetAttribute("type")
                                        If Me.imageListTreeView.Images(1) IsNot Nothing Then
                                            featureTreeNode.LeftImages.Add(Me.imageListTreeView.Images(1))
                                        End If
                                        featureTreeNode.Override.NodeAppearance.FontData.Bold = DefaultableBoolean.False


                                        categoryTreeNode.Nodes.Add(featureTreeNode)

                                        Dim sampleNodes As XmlNodeList = featureNode.SelectNodes("d:sample", namespaceMgr)
                                        For Each sampleNode As XmlNode In sampleNodes
                                            Dim visibleSample As Boolean = Convert.ToBoolean(DirectCast(sampleNode, XmlElement).GetAttribute("visible"))
                                            If visibleSample Then
                                                Dim sampleTreeNode As New UltraTreeNode(DirectCast(sampleNode, XmlElement).GetAttribute("id"), DirectCast(sampleNode, XmlElement).GetAttribute("name"))
                                                If Me.imageListTreeView.Images(0) IsNot Nothing Then
                                                    sampleTreeNode.LeftImages.Add(Me.imageListTreeView.Images(0))
                                                End If

                                                sampleTreeNode.Tag = DirectCast(sampleNode, XmlElement).GetAttribute("type")

                                                featureTreeNode.Nodes.Add(sampleTreeNode)
                                            End If
                                        Next sampleNode
                                    End If
                                Next featureNode
                                ' Samples can also sit directly under a category; they are added
                                ' after the feature nodes, so they appear below them in the tree.
                                Dim noFeatureSampleNodes As XmlNodeList = categoryNode.SelectNodes("d:sample", namespaceMgr)

                                For Each sampleNode As XmlNode In noFeatureSampleNodes
                                    Dim visibleSample As Boolean = Convert.ToBoolean(DirectCast(sampleNode, XmlElement).GetAttribute("visible"))
                                    If visibleSample Then
                                        Dim sampleTreeNode As New UltraTreeNode(DirectCast(sampleNode, XmlElement).GetAttribute("id"), DirectCast(sampleNode, XmlElement).GetAttribute("name"))
                                        If Me.imageListTreeView.Images(0) IsNot Nothing Then
                                            sampleTreeNode.LeftImages.Add(Me.imageListTreeView.Images(0))
                                        End If

                                        sampleTreeNode.Tag = DirectCast(sampleNode, XmlElement).GetAttribute("type")
                                        categoryTreeNode.Nodes.Add(sampleTreeNode)
                                    End If
                                Next sampleNode
                            End If
                        Next categoryNode
                    End If
                Next productNode
                ' The finished tree starts with no active or selected node, so nothing is
                ' highlighted until the user picks a sample, and that pick raises AfterSelect.
                samplestree.ActiveNode = Nothing
                samplestree.SelectedNodes.Clear()
            End If
        Next productGroupNode

    End Sub

End Class 'SamplesExplorerMain
