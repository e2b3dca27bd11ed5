''' <summary>
''' Feature kinds for NewFeatureItem; None is -1, the rest count from 0.
''' </summary>
Public Enum NewFeatureType
    None = -1
    CutCopyPaste
    EmbeddableEditors
    InterNodeSpacing
    MultilineNodes
    MaxLabelSizing
    SavingLoadingLayouts

End Enum 'NewFeatureType
