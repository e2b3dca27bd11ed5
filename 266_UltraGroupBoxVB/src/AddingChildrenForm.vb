Imports Infragistics.Win


Public Class AddingChildrenForm

    Private Sub AddingChildrenForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitDescription()

        ' This runs during Load, so the editor is centred on the panel width at this moment and is
        ' not re-centred if the panel resizes later.
        Me.LoadChildControls()
    End Sub

    Private Sub InitDescription()
        Me.lblDescription.Text = My.Resources.ChildrenFormDescription
    End Sub

    Private Sub LoadChildControls()
        ' In order to add controls to the ultra group box, first you need to 
        ' reference its Panel.
        Dim expGroupBoxPanel As Misc.UltraExpandableGroupBoxPanel = Me.ultraExpandableGroupBox1.Panel

        ' Also you have to add the controls after your group box was shown.

        ' Create controls.
        Dim button As Misc.UltraButton = New Misc.UltraButton()
        Dim textEditor As UltraWinEditors.UltraTextEditor = New UltraWinEditors.UltraTextEditor()

        '  Add controls to the panel of the group box.
        expGroupBoxPanel.Controls.Add(button)

        ' Define controls' sizes and locations.
        button.Text = My.Resources.ClickMe
        button.Size = New System.Drawing.Size(75, 30)
        button.Location = New System.Drawing.Point(210, 190)

        ' It is always useful to locate the control to your form in order 
        ' all your controls to follow one and another. See the code for the 
        ' text editor below.

        ' Add the text editor to the controls' collection.
        expGroupBoxPanel.Controls.Add(textEditor)

        textEditor.Text = My.Resources.EnterSomeText

        ' The entire width of the panel can be used for setting the size of the text editor.
        ' Same for the location on the X axes.
        textEditor.Size = New System.Drawing.Size(200, textEditor.Size.Height)
        ' The X offset is half the panel width minus half the editor width. For a 300-wide panel
        ' and the 200-wide editor this gives 150 - 100 = 50. CInt rounds halves to even, so a
        ' 301-wide panel gives 50.5, stored as 50.
        textEditor.Location = New System.Drawing.Point(CInt((expGroupBoxPanel.Width / 2) - (textEditor.Width / 2)), 80)

    End Sub
End Class
