''' <summary>
''' Wraps one NewFeatureType value so it can be placed in a list box and read back from the
''' selection. ToString returns Description, which looks up the feature's resource text, so the list
''' shows readable text. Callers recover the feature by casting the selected item back and reading
''' FeatureType.
''' </summary>
Public Class NewFeatureItem

    #Region "Member variables"
    ''' <summary>
    ''' Starts as None until the constructor sets it. The setter can change it later, and
    ''' Description always reflects the current value.
    ''' </summary>
    Private featureTypeVal As NewFeatureType = NewFeatureType.None

    #End Region 'Member variables


    #Region "Constructor"

    Public Sub New(ByVal featureType As NewFeatureType)
        featureTypeVal = featureType
    End Sub 'New

    #End Region 'Constructor


    #Region "Properties"

    Public Property FeatureType() As NewFeatureType
        Get
            Return featureTypeVal
        End Get
        Set(value As NewFeatureType)
            featureTypeVal = value
        End Set
    End Property

    Public ReadOnly Property Description() As String
        Get
            Dim returnValue As String
            ' Each named feature, None included, maps to its own resource string. Case Else leaves
            ' returnValue unassigned, so a value outside the enum, such as CType(99,
            ' NewFeatureType), returns Nothing.
            Select Case featureTypeVal
                Case NewFeatureType.CutCopyPaste
                    returnValue = My.Resources.CutCopyPasteDescription
                    Exit Select
                Case NewFeatureType.EmbeddableEditors
                    returnValue = My.Resources.EmbeddableEditorsDescription
                    Exit Select
                Case NewFeatureType.InterNodeSpacing
                    returnValue = My.Resources.InternodeSpacingDescription
                    Exit Select
                Case NewFeatureType.MaxLabelSizing
                    returnValue = My.Resources.MaxLabelSizingDescription
                    Exit Select
                Case NewFeatureType.MultilineNodes
                    returnValue = My.Resources.MultilineNodesDescription
                    Exit Select
                Case NewFeatureType.None
                    returnValue = My.Resources.NoFeatureDescription
                    Exit Select
                Case NewFeatureType.SavingLoadingLayouts
                    returnValue = My.Resources.SavingLoadingLayoutsDescription
                    Exit Select
                Case Else
                    Exit Select
            End Select
            Return returnValue
        End Get
    End Property
    #End Region 'Properties


    #Region "Public Methods"

    ''' <summary>
    ''' A ListBox shows ToString for items that are not strings, so this makes each list entry
    ''' display its description.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Description
    End Function 'ToString

    #End Region 'Public Methods
End Class 'NewFeatureItem
