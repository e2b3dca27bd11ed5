Imports WinGaugeSamplesExplorerVB.Samples
Imports System.Xml
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar

Namespace Global.WinGaugeSamplesExplorerVB
Friend Class Config

    Shared _navigationxml As System.Xml.XmlDocument = Nothing 
	
	Shared Sub ActivateSampleNode(ByVal nodeid As String, ByVal parent As Control)
		
		' load the toc xml file on demand
		Dim doc As XmlDocument = NavigationXml

        ' create the Samples namespace
		Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(doc.NameTable)
		nsmgr.AddNamespace("d", "http://tempuri.org/Samples.xsd")

		' locate the sample node
		Dim node As XmlNode = doc.SelectSingleNode("//*[@id='" & nodeid & "']")

		' if the node is missing throw an error
		If (node Is Nothing) Then
			Throw New System.Exception(String.Format("The attribute 'id' with a value of '{0}' " &
				"was not found in the XML document.", nodeid))
		End If

		' move up the tree to locate the folder node
		Do Until node.Name = "productgroup"
			' Climb from the sample element to its enclosing productgroup, whose id is the key of
			' the explorer bar group.
			node = node.ParentNode
		Loop

        Dim explorerBar1 As UltraExplorerBar = Nothing
		
        ' loop over the collection of controls in the parent forms collection
        For Each c As Control In parent.Controls

            ' locate a docking area
            If (TypeOf c Is UltraWinDock.WindowDockingArea OrElse TypeOf c Is UltraWinDock.UnpinnedTabArea) Then

                For Each i As Control In c.Controls

                    ' locate a dockable window
                    If (TypeOf i Is UltraWinDock.DockableWindow) Then
                        For Each d As Control In i.Controls

                            ' locate the explorerbar on the dockable window
                            If (TypeOf d Is UltraWinExplorerBar.UltraExplorerBar) Then
                                explorerBar1 = CType(d, UltraWinExplorerBar.UltraExplorerBar)
                                ' Exit For only leaves the innermost loop; the check after the
                                ' middle loop ends the outer scan once a bar is found.
                                Exit For

                                ' exit the loop when we find the explorer bar
                            ElseIf (Not explorerBar1 Is Nothing) Then
                                Exit For
                            End If
                        Next
                    End If
                Next
            End If
            ' exit the loop when we find the explorer bar, if found
            If Not (explorerBar1 Is Nothing) Then
                ' Only the first explorer bar found in the docked or unpinned panes is used.
                Exit For
            End If
        Next

		' if there is a node in the xml, an explorerbar was found and the 
		' group was found expand the associated explorer bar group
        If Not (explorerBar1 Is Nothing) Then

            ' The group is only read when a group with the productgroup id exists; otherwise
            ' nothing is selected and no error is raised.
            If explorerBar1.Groups.Exists(CType(node, XmlElement).GetAttribute("id")) Then

                Dim group As UltraExplorerBarGroup = explorerBar1.Groups(CType(node, XmlElement).GetAttribute("id"))

                ' loop over the group container collection of controls
                For Each c As Control In group.Container.Controls

                    ' when a treeview is found cast the control to the treeview 
                    ' and retrieve the node whose key is equal to the sampleid
                    If (TypeOf c Is UltraWinTree.UltraTree) Then
                        Dim tree As UltraWinTree.UltraTree = CType(c, UltraWinTree.UltraTree)
                        Dim sample As UltraWinTree.UltraTreeNode = tree.GetNodeByKey(nodeid)

                        ' when the node is valid set the appropriate properties
                        ' so that the appropriate sample is loaded in the editor
                        ' and the node is selected and visible in the treeview
                        If Not (sample Is Nothing) Then
                            sample.Selected = True
                            sample.Expanded = True
                            ' Expanding the parent makes the sample visible when it sits under a
                            ' collapsed node.
                            sample.Parent.Expanded = True
                            ' The sample becomes the active node after it is selected and
                            ' expanded.
                            tree.ActiveNode = sample
                        End If
                    End If
                Next
            End If
        End If		
    End Sub
	
	' loads the xml file that contains the source for the tree and descriptions
    Shared ReadOnly Property NavigationXml() As System.Xml.XmlDocument
        Get
			' if the doc was already loaded return it; otherwise create and load it
            If Not (_navigationxml Is Nothing) Then
                ' The document is loaded once and shared by all later calls.
                Return _navigationxml
            End If
            _navigationxml = New System.Xml.XmlDocument()
            ' With no resolver, loading does not fetch external resources such as DTDs.
            _navigationxml.XmlResolver = Nothing
            ' The file is found beside the entry executable, not in the current directory.
            _navigationxml.Load(System.IO.Path.Combine(WorkingFolder, My.Resources.TocFileName))
            Return _navigationxml
        End Get
    End Property
	
	' returns the assembly location
	Shared ReadOnly Property WorkingFolder() As String
        Get
            Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetEntryAssembly().Location)
        End Get
    End Property
End Class
End Namespace
