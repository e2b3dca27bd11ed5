''' <summary>
''' Main window that explains UltraTree features and hosts the tree they act on. On load it applies
''' a style library, fills listBox1 with feature items and builds a three-level multiline tree.
''' Selecting a list entry raises SelectedIndexChanged, which rebuilds textBox1 from that feature's
''' resource texts. button1 opens a frmControlPanel for ultraTree1 and the selected NewFeatureItem,
''' placed beside this form or over it. Both handlers read the current feature by casting
''' listBox1.SelectedItem back to NewFeatureItem.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Windows Forms requires a single-threaded apartment on the UI thread for features such as the
    ''' clipboard and drag-and-drop.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub 'Main

#Region "Private Methods"

    Private Sub ultraTree1_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles ultraTree1.AfterSelect

    End Sub
    Private Sub splitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splitter1.SplitterMoved

    End Sub
    ''' <summary>
    ''' Adds six entries and never adds None. Setting SelectedIndex to 0 changes it from -1, which
    ''' raises SelectedIndexChanged, so the CutCopyPaste text appears as soon as the form loads.
    ''' </summary>
    Private Sub PopulateNewFeaturesList()
        listBox1.Items.Clear()
        listBox1.Items.Add(New NewFeatureItem(NewFeatureType.CutCopyPaste))
        listBox1.Items.Add(New NewFeatureItem(NewFeatureType.EmbeddableEditors))
        listBox1.Items.Add(New NewFeatureItem(NewFeatureType.InterNodeSpacing))
        listBox1.Items.Add(New NewFeatureItem(NewFeatureType.MultilineNodes))
        listBox1.Items.Add(New NewFeatureItem(NewFeatureType.MaxLabelSizing))
        listBox1.Items.Add(New NewFeatureItem(NewFeatureType.SavingLoadingLayouts))

        listBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Clears the tree first so repeated calls do not stack nodes. It then adds 10 roots, 10
    ''' children under each root and 10 grandchildren under each child, 1,110 nodes in total, each
    ''' followed by two extra text lines.
    ''' </summary>
    Private Sub PopulateTree(ByVal expandAll As Boolean)
        ultraTree1.Nodes.Clear()

        For iRootNode As Integer = 1 To 10
            Dim rootNodeText As String = My.Resources.RootNode + " " + iRootNode.ToString()
            Dim firstLevelNode As Infragistics.Win.UltraWinTree.UltraTreeNode = ultraTree1.Nodes.Add(String.Empty, rootNodeText + Me.GetMultilineData(3))
            For iFirstLevel As Integer = 1 To 10
                ' Child text starts with the root's text but without its extra lines, so a
                ' grandchild label spells out its full path, e.g. root 2, child 5, grandchild 7.
                Dim firstLevelNodeText As String = rootNodeText + (" ") + My.Resources.Child + (" ") + iFirstLevel.ToString()
                Dim secondLevelNode As Infragistics.Win.UltraWinTree.UltraTreeNode = firstLevelNode.Nodes.Add(String.Empty, firstLevelNodeText + Me.GetMultilineData(3))
                For iSecondLevel As Integer = 1 To 10
                    secondLevelNode.Nodes.Add(String.Empty, firstLevelNodeText + (" ") + My.Resources.Grandchild + (" ") + iSecondLevel.ToString() + Me.GetMultilineData(3))
                Next iSecondLevel
            Next iFirstLevel
        Next iRootNode

        If expandAll Then
            ultraTree1.ExpandAll()
        End If
    End Sub

    Private Function GetMultilineData(ByVal numberOfLines As Integer) As Object
        Dim newLine As Object = ControlChars.CrLf 'cr, lf 
        Dim returnValue As String = String.Empty
        For i As Integer = 2 To numberOfLines
            returnValue += newLine + My.Resources.Line + " " + i.ToString()
        Next i
        Return returnValue
    End Function 'GetMultilineData

    Private Sub listBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listBox1.SelectedIndexChanged
        UpdateFeaturesDescription()
    End Sub

    Private Sub UpdateFeaturesDescription()
        Dim returnValue As String = String.Empty
        Dim newLine As String = ControlChars.CrLf
        ' SelectedItem is Nothing when no entry is selected, for example right after Items.Clear.
        ' The check then skips the update and leaves the old text in place.
        Dim feature As NewFeatureItem = CType(listBox1.SelectedItem, NewFeatureItem)

        If Not feature Is Nothing Then
            ' Builds the text from numbered resource pieces joined by CrLf.
            ' OverrideLevelDescription is inserted for four features. A value with no case, such
            ' as None, writes an empty string.
            Select Case feature.FeatureType
                Case NewFeatureType.CutCopyPaste
                    returnValue = My.Resources.CutCopyPaste1 + newLine + newLine
                    returnValue += My.Resources.CutCopyPaste2 + newLine
                    returnValue += newLine + My.Resources.OverrideLevelDescription
                    returnValue += My.Resources.CutCopyPaste3 + newLine + newLine
                    returnValue += My.Resources.CutCopyPaste4
                    Exit Select
                Case NewFeatureType.EmbeddableEditors
                    returnValue = My.Resources.EmbeddableEditors1 + newLine
                    returnValue += newLine + My.Resources.OverrideLevelDescription
                    returnValue += My.Resources.EmbeddableEditors2 + newLine + newLine
                    returnValue += My.Resources.EmbeddableEditors3 + newLine + newLine
                    returnValue += My.Resources.EmbeddableEditors4
                    Exit Select
                Case NewFeatureType.InterNodeSpacing
                    returnValue = My.Resources.InternodeSpacing1 + newLine
                    returnValue += My.Resources.InternodeSpacing2 + newLine
                    returnValue += newLine + My.Resources.OverrideLevelDescription
                    Exit Select
                Case NewFeatureType.MultilineNodes
                    returnValue = My.Resources.MultiLineNodes1 + newLine
                    returnValue += My.Resources.MultiLineNodes2 + newLine
                    returnValue += My.Resources.MultiLineNodes3 + newLine + newLine
                    returnValue += My.Resources.MultiLineNodes4 + newLine
                    returnValue += My.Resources.MultiLineNodes5 + newLine
                    Exit Select
                Case NewFeatureType.MaxLabelSizing
                    returnValue = My.Resources.MaxLabelSizing1 + newLine
                    returnValue += My.Resources.MaxLabelSizing2 + newLine
                    returnValue += newLine + My.Resources.OverrideLevelDescription
                    returnValue += My.Resources.MaxLabelSizing3 + newLine
                    Exit Select
                Case NewFeatureType.SavingLoadingLayouts
                    returnValue = My.Resources.SavingLoadingLayouts1 + newLine + newLine
                    returnValue += My.Resources.SavingLoadingLayouts2 + newLine
                    Exit Select
            End Select

            textBox1.Text = returnValue
        End If
    End Sub
    Private Sub button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button1.Click
        ' Each of the three editors is reparented to this form only when its current parent is
        ' something else.
        If Not ultraColorPicker1.Parent Is Me Then
            ultraColorPicker1.Parent = Me
        End If
        If Not ultraDateTimeEditor1.Parent Is Me Then
            ultraDateTimeEditor1.Parent = Me
        End If
        If Not ultraFontNameEditor1.Parent Is Me Then
            ultraFontNameEditor1.Parent = Me
        End If

        ' A new panel is created on every click; its position is worked out below.
        Dim cp As New frmControlPanel()

        Dim feature As NewFeatureItem = CType(listBox1.SelectedItem, NewFeatureItem)

        ' Screen.FromRectangle picks the monitor that holds most of the form, so the fit test uses
        ' that monitor's right edge rather than the primary screen's.
        Dim screen As System.Windows.Forms.Screen = System.Windows.Forms.Screen.FromRectangle(New System.Drawing.Rectangle(Me.Location, Me.Size))

        ' This is the form's right edge in screen coordinates and the panel's left edge when it
        ' fits.
        Dim borderDistanceMain As Integer = Me.Location.X + Me.Width
        Dim screenWidth As Integer = screen.Bounds.Right

        ' Opens the panel just right of this form when the whole panel fits before the screen's
        ' right edge. Example: X 100 + Width 800 = 900, and 900 + panel width <= 1920 gives (900, Y).
        ' Otherwise the panel opens over the form.
        If borderDistanceMain + cp.Width <= screenWidth Then
            cp.ShowMe(Me, ultraTree1, feature, New Point(borderDistanceMain, Me.Location.Y))
        Else
            cp.ShowMe(Me, ultraTree1, feature, Me.Location)
        End If
    End Sub
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim igStyleLibrary As GetStyleLibrary = New GetStyleLibrary()

        ' Loads the style library returned by GetIsl into StyleManager, which applies it to the
        ' application's Infragistics controls.
        Infragistics.Win.AppStyling.StyleManager.Load(igStyleLibrary.GetIsl())

        Me.PopulateNewFeaturesList()
        ' With single selection, one node is selected at a time. HideSelection False keeps the
        ' selected node highlighted when the tree loses focus, and LabelEdit True lets users edit
        ' node text.
        ultraTree1.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
        ultraTree1.HideSelection = False
        ultraTree1.Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True

        PopulateTree(True)
    End Sub

#End Region 'Private Methods

End Class 'frmMain
