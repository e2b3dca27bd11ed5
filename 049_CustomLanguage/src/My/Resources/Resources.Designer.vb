Namespace My.Resources

    ''' <summary>The part's strings (Properties/Resources.resx, shared with the C# sample).</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property Attributes() As String
            Get
                Return ResourceManager.GetString("Attributes", Culture)
            End Get
        End Property

        Friend ReadOnly Property CData() As String
            Get
                Return ResourceManager.GetString("CData", Culture)
            End Get
        End Property

        Friend ReadOnly Property CodeViewerTitle() As String
            Get
                Return ResourceManager.GetString("CodeViewerTitle", Culture)
            End Get
        End Property

        Friend ReadOnly Property CS_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("CS_CodeViewerFilePath", Culture)
            End Get
        End Property

        Friend ReadOnly Property Entities() As String
            Get
                Return ResourceManager.GetString("Entities", Culture)
            End Get
        End Property

        Friend ReadOnly Property ErrorString() As String
            Get
                Return ResourceManager.GetString("ErrorString", Culture)
            End Get
        End Property

        Friend ReadOnly Property PlainText() As String
            Get
                Return ResourceManager.GetString("PlainText", Culture)
            End Get
        End Property

        Friend ReadOnly Property SampleDescription() As String
            Get
                Return ResourceManager.GetString("SampleDescription", Culture)
            End Get
        End Property

        Friend ReadOnly Property SampleTitle() As String
            Get
                Return ResourceManager.GetString("SampleTitle", Culture)
            End Get
        End Property

        Friend ReadOnly Property VB_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("VB_CodeViewerFilePath", Culture)
            End Get
        End Property

    End Module

End Namespace
