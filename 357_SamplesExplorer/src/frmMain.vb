Imports Infragistics.Win.UltraWinTree
Imports System.Xml
Imports System.IO
Imports System.Reflection

Namespace SamplesExplorer
Public Class frmMain

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.LoadMainForm()
    End Sub

    Private Sub LoadMainForm()
        ' Load the tree and show the home page
        ' Also load the style library
        Me.LoadSamplesNavigationTree()
        ' Runs even when the data file was missing, so the home page still appears over an empty
        ' tree.
        Me.ShowHomePage()

        ' Load the style library
        Dim getStyleLibrary As New GetStyleLibrary
        Dim isl As String
        isl = getStyleLibrary.GetIsl
        Infragistics.Win.AppStyling.StyleManager.Load(isl)
    End Sub

    Private Sub LoadSamplesNavigationTree()
        ' Load the samples navigation tree
        Dim doc As XmlDocument = New XmlDocument
        ' External DTDs and entities are not fetched while the data file loads.
        doc.XmlResolver = Nothing
        Try
            doc.Load(My.Resources.Resources.DataFilePath)
        Catch ex As FileNotFoundException
            MessageBox.Show(Me, String.Format("The samples browser data file could not be found here: {0}", Path.GetDirectoryName(Assembly.GetEntryAssembly.Location)))
            Return
        End Try

        Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(doc.NameTable)
        nsmgr.AddNamespace("d", "http://tempuri.org/Samples.xsd")

        ' Populate categories and products
        Dim productGroupsNodeList As XmlNodeList = doc.SelectNodes("//d:samples/d:productgroup", nsmgr)

        For Each productGroups As XmlNode In productGroupsNodeList
            ' Only add category that is marked as visible
            If Not Convert.ToBoolean(CType(productGroups, XmlElement).GetAttribute("visible")) Then
                Continue For
            End If

            samplesTree.NodeConnectorStyle = NodeConnectorStyle.RootOnly

            samplesTree.Override.ActiveNodeAppearance.BackColor = Color.FromArgb(23, 141, 205)
            samplesTree.Override.ActiveNodeAppearance.ForeColor = Color.White
            samplesTree.Override.ActiveNodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            samplesTree.Override.NodeAppearance.ImageBackgroundAlpha = Infragistics.Win.Alpha.Transparent

            ' Add samples
            Dim categoryNodeList As XmlNodeList = productGroups.SelectNodes("d:category", nsmgr)
            For Each category As XmlNode In categoryNodeList
                If Not Convert.ToBoolean(CType(category, XmlElement).GetAttribute("visible")) Then
                    Continue For
                End If

                ' Product groups get no node of their own, so every visible category becomes a
                ' root node keyed by its id.
                Dim categoryNode As New UltraTreeNode(CType(category, XmlElement).GetAttribute("id"), CType(category, XmlElement).GetAttribute("name"))
                samplesTree.Nodes.Add(categoryNode)

                Dim sampleNodeList As XmlNodeList = category.SelectNodes("d:sample", nsmgr)
                For Each sample As XmlNode In sampleNodeList
                    Dim sampleNode As New UltraTreeNode(CType(sample, XmlElement).GetAttribute("id"), CType(sample, XmlElement).GetAttribute("name"))
                    ' The tag holds the sample form's type name. Type.GetType needs it
                    ' assembly-qualified unless the type lives in this assembly or mscorlib.
                    sampleNode.Tag = (CType(sample, XmlElement).GetAttribute("type"))
                    categoryNode.Nodes.Add(sampleNode)
                Next ' sample 
            Next ' category
        Next ' productGroup

        samplesTree.ActiveNode = Nothing
        samplesTree.SelectedNodes.Clear()

        samplesTree.Show()
    End Sub

    Private Sub samplesTree_AfterSelect(ByVal sender As Object, ByVal e As SelectEventArgs) Handles samplesTree.AfterSelect
        ' Open sample
        Dim selectedNode As UltraTreeNode = samplesTree.ActiveNode
        If IsNothing(selectedNode.Parent) Then 'Do nothing if they selected the top group node
            Return
        End If

        ' An empty type attribute leaves the sample listed but inert.
        If selectedNode.Tag.ToString.Length > 0 Then
            Try
                ' Look for any currently open instances of the sample
                For Each form As Form In Me.MdiChildren
                    ' One instance per sample type: an open form of the same type is brought
                    ' forward instead.
                    If form.GetType Is Type.GetType(selectedNode.Tag.ToString, False) Then
                        form.Show()
                        form.Focus()
                        Return
                    End If
                Next
                Dim t As Type = Type.GetType(selectedNode.Tag.ToString, True)
                ' True lets a non-public parameterless constructor be used; a type without one
                ' throws, and the message is shown below.
                Dim f As Form = CType(Activator.CreateInstance(t, True), Form)
                f.MdiParent = Me
                f.Show()
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Close any children
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next

        ' Mono's Application.Exit raises FormClosing on this form again, so it is called once.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub
    Private Sub ShowHomePage()
        Dim form As Form = New frmHome
        form.MdiParent = Me
        form.Show()
    End Sub

End Class
End Namespace
