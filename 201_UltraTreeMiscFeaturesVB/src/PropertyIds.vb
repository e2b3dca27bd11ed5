''' <summary>
''' Identifies the override property that SynchronizeOverrideProperty copies into the control
''' panel's UI. The value 0 stands for every property at once, so the members start at 1.
''' </summary>
Public Enum PropertyIds
    AllowCut = 1
    AllowCopy
    AllowPaste
    Multiline
    MaxLabelWidth
    MaxLabelHeight
    NodeSpacingBefore
    NodeSpacingAfter
    UseEditor
    EditorControl
    ShowEditorButtons
End Enum
