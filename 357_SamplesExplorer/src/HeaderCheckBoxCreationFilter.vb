Imports System
Imports System.Collections
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
' This filter adds a checkbox to the header of each boolean column.
' The check state of each header checkbox is kept by column key, and a click on it raises CheckChanged
' with the column and its current check state.

''' <summary>
''' A UIElementCreationFilter that draws a checkbox in the header of boolean columns
''' </summary>
Public Class HeaderCheckBoxCreationFilter
    Implements IUIElementCreationFilter

    Public Sub New()
    End Sub
#Region "HeaderCheckBoxCreationFilter Members"

    ' This event is raised when the HeaderCheckBox is clicked.
    Public Event CheckChanged As HeaderCheckBoxClickedHandler

    ' Methods implemented from IUIElementCreationFilter

    ''' <summary>
    ''' Method called once per element before creation of child elements begins.
    ''' </summary>
    ''' <param name="parent">The parent element whose desendant will be created.</param>
    ''' 
    ''' <remarks>
    ''' Note: UI element objects are lightweight objects that are recycled and
    ''' reused by the control so it is possible at this time that the parent
    ''' element you are examining may have previously already had child elements
    ''' and been processed by this method.
    ''' Note: The return value should be false unless you are completely
    ''' replacing the UI element tree by supplying all child elements
    ''' yourself in subsequent steps.
    ''' </remarks>
    ''' 
    ''' <returns>
    ''' If true is returned then no child elements are created automatically (this is assumed to mean the control will create its own element tree
    ''' without using the child element creation features of the CreationFilter).
    ''' If false is returned then child elements will be created automatically unless other filters (following this one) returned true.
    ''' </returns>
    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        ' We will attach a CheckBoxUIElement to the HeaderUIElement in the afterCreateChildElements method so we will always return false.
        Return False
    End Function

    ''' <summary>
    ''' Method called once per element after creation of child elements is complete
    ''' </summary>
    ''' <param name="parent">The parent element whose children were just generated</param>
    ''' 
    ''' <remarks>
    ''' The AfterCreateChildElements method is called for every element in the grid every 
    ''' time that the grid repositions/resizes an element. A UIElement does not need to be 
    ''' redrawn when it is repositioned so if all you need to do is reposition your 
    ''' extra element then you can do it here without actually allocating a new 
    ''' instance of your element. This is much faster at runtime than creating a new 
    ''' instance every time the element is repositioned or resized.
    ''' </remarks>
    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        ' This routine will be called every time a UIElement is auto-generated in a grid.  This is too frequent for our purposes 
        ' so we only do our processing when we get the HeaderUIElement..
        '
        If TypeOf parent Is HeaderUIElement Then
            Dim hdr As HeaderBase = DirectCast(parent, HeaderUIElement).Header

            ' Only do our processing if the datatype is boolean
            If hdr.Column.DataType Is GetType(Boolean) Then
                Dim dsc As UIElement = Nothing
                Dim chkUIEl As CheckBoxUIElement = Nothing
                Dim hdrCol As ColumnHeader = Nothing
                Dim colKey As String = String.Empty
                Dim chkSt As CheckState
                Dim txtUIEl As TextUIElement = Nothing

                ' Look for descendant first
                dsc = parent.GetDescendant(GetType(CheckBoxUIElement))

                ' Elements are recycled, so a checkbox left from an earlier pass is reused instead
                ' of adding a new one each time the header is laid out.
                If dsc Is Nothing Then
                    ' If it doesn't exist, create it.
                    chkUIEl = New CheckBoxUIElement(parent)
                Else
                    ' Otherwise if it already exists use that one.
                    chkUIEl = DirectCast(dsc, CheckBoxUIElement)
                End If

                ' Initialize the appearance to get the checkbox images
                If chkUIEl.Appearance Is Nothing Then
                    ' A new Appearance is made only when none exists, so settings from an earlier
                    ' pass are kept.
                    chkUIEl.Appearance = New Infragistics.Win.Appearance
                End If

                chkUIEl.Appearance.ThemedElementAlpha = Alpha.Transparent

                ' Use the parent UIElement to get the current column.
                hdrCol = DirectCast(chkUIEl.GetAncestor(GetType(HeaderUIElement)).GetContext(GetType(ColumnHeader)), ColumnHeader)

                ' Get the current column key
                colKey = hdrCol.Column.Key

                ' Lookup the last check state value from the hash table by column key.  
                ' If the column is not already in the hash table indicate that we want to use the default state by adding a state value of Indeterminate
                chkSt = CheckState.Indeterminate

                ' State is keyed by column key only, so boolean columns with the same key in
                ' different bands share one check state.
                If Not hashCheckStates.Contains(colKey) Then
                    ' If the column isn't there use an Indeterminate state and store it into the hash table.
                    hashCheckStates.Add(colKey, CheckState.Indeterminate)
                Else
                    ' Retrieving the saved state value which is stored in the hashstates table by column key.
                    chkSt = CType(hashCheckStates(colKey), CheckState)
                End If

                ' Set the checkstate for this column
                chkUIEl.CheckState = chkSt

                ' Set up the click handlers
                RemoveHandler chkUIEl.ElementClick, AddressOf OnCheckBoxUIElementElementClick
                AddHandler chkUIEl.ElementClick, AddressOf OnCheckBoxUIElementElementClick

                ' Add the CheckBoxUIElement to the parent
                parent.ChildElements.Add(chkUIEl)

                ' We need to position the element ourselves, by default it just positions it at the top-left of the parent.
                chkUIEl.Rect = New Rectangle(parent.Rect.X + 3, CInt(parent.Rect.Y + (parent.Rect.Height - chkUIEl.CheckSize.Height) / 2), chkUIEl.CheckSize.Width, chkUIEl.CheckSize.Height)


                'Set the text element rect so that it will display
                dsc = parent.GetDescendant(GetType(TextUIElement))

                If dsc IsNot Nothing AndAlso TypeOf dsc Is TextUIElement Then
                    txtUIEl = DirectCast(dsc, TextUIElement)
                    ' The text is shifted 3 px right of the checkbox so the two do not overlap.
                    ' For a header at X 100, Y 0, 20 px high, with a 13 by 13 check: the check
                    ' goes to (103, 4), because CInt rounds 3.5 to the even 4, and the text starts
                    ' at X 119.
                    txtUIEl.Rect = New Rectangle(chkUIEl.Rect.Right + 3, txtUIEl.Rect.Y, parent.Rect.Width - (chkUIEl.Rect.Right + 3 - parent.Rect.X), txtUIEl.Rect.Height)
                Else
                    ' If we could not find the one we want, don't do anything.
                    Return
                End If
            Else ' datatype is not boolean
                ' We only want to do this for Boolean datatypes so if we find our checkbox uielement in a column whose datatype is not boolean
                ' then remove the element from from the UIElement tree and dispose it.
                Dim chkBox As UIElement = parent.GetDescendant(GetType(CheckBoxUIElement))

                ' A recycled header element may still hold a checkbox from when it showed a
                ' boolean column. It is removed and disposed so it does not appear on other
                ' columns.
                If chkBox IsNot Nothing AndAlso TypeOf chkBox Is CheckBoxUIElement Then
                    parent.ChildElements.Remove(chkBox)
                    chkBox.Dispose()
                End If
            End If

        End If

    End Sub

#End Region

#Region "HeaderCheckBox EventArgs"
    ''' <summary>
    ''' Filter event arguments
    ''' </summary>
    Public Class HeaderCheckBoxEventArgs
        Inherits EventArgs

#Region "HeaderCheckBox Constructor"

        ''' <summary>
        ''' Carries the clicked column and the check state read from the element at click time.
        ''' </summary>
        Public Sub New(ByVal column As UltraGridColumn, ByVal checkState As System.Windows.Forms.CheckState)
            col = column
            chkState = checkState
        End Sub

#End Region

#Region "HeaderCheckBox properties"
        ''' <summary>
        ''' UltraGridColumn
        ''' </summary>
        Public ReadOnly Property Column() As UltraGridColumn
            Get
                Return col
            End Get
        End Property

        ''' <summary>
        ''' Current check state of the column
        ''' </summary>
        Public ReadOnly Property CurrentCheckState() As CheckState
            Get
                Return chkState
            End Get
        End Property
#End Region

#Region "HeaderCheckBoxEventArgs private member variables"

        Private col As UltraGridColumn
        Private chkState As CheckState

#End Region

    End Class

#End Region

#Region "HeaderCheckBoxClickedHandler delegate"

    ''' <summary>
    ''' Represents the method that will handle filter events.
    ''' </summary>
    Public Delegate Sub HeaderCheckBoxClickedHandler(ByVal sender As Object, ByVal e As HeaderCheckBoxEventArgs)

#End Region

#Region "HeaderCheckBox implementation"
    ''' <summary>
    ''' We must have a way to keep the value of the boolean column so that it will keep it's state when the user browses the grid in instances when the underlying data store (table) scrolls off the current view.
    ''' We will use a hashtable but any other method you can think of may be used as well.
    ''' </summary>
    Protected hashCheckStates As New Hashtable

    ''' <summary>
    ''' Called when the user clicks on the HeaderCheckBox
    ''' </summary>
    ''' <param name="sender">the CheckBoxUIElement that was clicked on</param>
    ''' <param name="e">the UIElementEventArgs</param>
    Private Sub OnCheckBoxUIElementElementClick(ByVal sender As Object, ByVal e As UIElementEventArgs)
        ' Get the current CheckBoxUIElement
        Dim chkBox As CheckBoxUIElement = DirectCast(e.Element, CheckBoxUIElement)

        ' We got the checkboxUIElement, let's get the parent headerUIElement.  Remember that parent is a protected member so it is not accessable to us here.
        Dim hdrUIEl As HeaderUIElement = DirectCast(chkBox.GetAncestor(GetType(HeaderUIElement)), HeaderUIElement)

        ' From the header UIElement we can get the header as a context
        Dim hdrCol As ColumnHeader = DirectCast(hdrUIEl.GetContext(GetType(ColumnHeader)), ColumnHeader)

        ' Save the current state in the hashtable by the colum key
        hashCheckStates(hdrCol.Column.Key) = chkBox.CheckState

        ' The state is stored before the event is raised, so any redraw a handler triggers
        ' rebuilds the header from the new state.
        RaiseEvent CheckChanged(Me, New HeaderCheckBoxEventArgs(hdrCol.Column, chkBox.CheckState))
    End Sub

#End Region

End Class
End Namespace
