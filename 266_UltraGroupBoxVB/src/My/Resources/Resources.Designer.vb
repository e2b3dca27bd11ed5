Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("UltraGroupBox_VB.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ChildrenFormDescription() As String
            Get
                Return ResourceManager.GetString("ChildrenFormDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ClickMe() As String
            Get
                Return ResourceManager.GetString("ClickMe", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EnterSomeText() As String
            Get
                Return ResourceManager.GetString("EnterSomeText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MainFormText() As String
            Get
                Return ResourceManager.GetString("MainFormText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property StackedGroups() As String
            Get
                Return ResourceManager.GetString("StackedGroups", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AddingChildren() As String
            Get
                Return ResourceManager.GetString("AddingChildren", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FindDialog() As String
            Get
                Return ResourceManager.GetString("FindDialog", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
