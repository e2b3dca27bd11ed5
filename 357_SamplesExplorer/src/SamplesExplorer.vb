Namespace SamplesExplorer
#Region "Constants_SampleType enumeration"

   ''' <summary>
    ''' Enumeration of the Sample Types
    ''' </summary>
    Public Enum Constants_SampleType
        ''' <summary>
        ''' The values are set explicitly, so reordering or inserting members does not change the
        ''' numbers already in use for these four.
        ''' </summary>
        SampleType_Introduction = 0
        SampleType_RealWorldApp = 1
        SampleType_Feature = 2
        SampleType_Extensibility = 3
    End Enum

#End Region

End Namespace

Namespace SamplesExplorer
#Region "ISamplesBase interface"

    ''' <summary>
    ''' ISamplesBase interface
    ''' </summary>
    Public Interface ISamplesBase
        ''' <summary>
        ''' Hides the sample form
        ''' </summary>
        Sub HideMe()

        ''' <summary>
        ''' Shows the sample form
        ''' </summary>
        ''' <param name="owner">Owner of the sample</param>
        Sub ShowMe(ByVal owner As Form)
    End Interface

#End Region
End Namespace
