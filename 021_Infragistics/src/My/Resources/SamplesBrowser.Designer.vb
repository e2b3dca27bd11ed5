Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Class SamplesBrowser

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Resources.SamplesBrowser.SamplesBrowser", GetType(SamplesBrowser).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property Controls() As String
            Get
                Return ResourceManager.GetString("Controls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DisplayText() As String
            Get
                Return ResourceManager.GetString("DisplayText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FeatureCategories() As String
            Get
                Return ResourceManager.GetString("FeatureCategories", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Large100() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Large100", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Large140() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Large140", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Large180() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Large180", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Large80() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Large80", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Medium100() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Medium100", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Medium140() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Medium140", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Medium180() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Medium180", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property Medium80() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Medium80", resourceCulture)
                Return CType(obj, Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend Shared ReadOnly Property SampleDescription() As String
            Get
                Return ResourceManager.GetString("SampleDescription", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SampleName() As String
            Get
                Return ResourceManager.GetString("SampleName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VersionCreated() As String
            Get
                Return ResourceManager.GetString("VersionCreated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VersionUpdated() As String
            Get
                Return ResourceManager.GetString("VersionUpdated", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
