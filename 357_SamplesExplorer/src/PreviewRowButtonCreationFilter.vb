Imports System
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing

Namespace SamplesExplorer
''' <summary>
''' A UIElementCreationFilter that adds a hide/view orders button to the row preview area
''' </summary>
Public Class PreviewRowButtonCreationFilter
    Implements IUIElementCreationFilter

    ''' <summary>
    ''' Supplied by the owner and attached to every button created, so the owner decides what a
    ''' click does, such as expanding or collapsing the row.
    ''' </summary>
    Private notifyOfButtonClick As UIElementEventHandler

    ''' <param name="notifyOfButtonClick">A method to be called on button clicks.</param>
    Public Sub New(ByVal notifyOfButtonClick As UIElementEventHandler)

        ' Set members
        Me.notifyOfButtonClick = notifyOfButtonClick
    End Sub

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
        ' No overrides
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
        ' Ignore anything that's not a preview cell UIElement.
        If parent.Parent Is Nothing OrElse Not TypeOf parent.Parent Is RowAutoPreviewUIElement Then
            Return
        End If

        ' Only children of the auto-preview area get this far. The row is taken from the element's
        ' context.
        Dim row As UltraGridRow = DirectCast(parent.GetContext(GetType(UltraGridRow)), UltraGridRow)

        ' Rows without child rows get no button, since there is nothing to show or hide.
        If row Is Nothing Or Not row.HasChild() Then
            Return
        End If

        ' Create a new button element to represent the 'hide/view orders' button.
        Dim button As ButtonUIElement = New ButtonUIElement(parent)

        ' The label and bold font reflect the expansion state when the element is built, so they
        ' change only when the grid rebuilds the preview elements.
        If row.IsExpanded Then
            button.Text = "Hide Orders"

            ' Set the button to have a bold font.
            button.Appearance = New Infragistics.Win.Appearance()
            button.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Else
            button.Text = "View Orders"
        End If

        AddHandler button.ElementClick, notifyOfButtonClick

        ' Position the button over the preview cell area, starting from
        ' the area inside the borders.
        '
        Dim newRect As Rectangle = parent.RectInsideBorders
        ' Example: an inside-border rect of (10, 20, 100, 30) in a parent 104 wide gives a button
        ' at (8, 18), 107 wide and 32 high, covering the left and top borders.
        newRect.Offset(-2, -2)
        newRect.Width = parent.Rect.Width + 3
        newRect.Height = newRect.Height + 2
        button.Rect = newRect

        ' Add the button to the preview cell element.
        parent.ChildElements.Add(button)
    End Sub
End Class
End Namespace
