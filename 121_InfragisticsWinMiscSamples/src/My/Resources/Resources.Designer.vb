Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Infragistics.Win.Misc.Samples.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property Doctor_Specialty_Cardiology() As String
            Get
                Return ResourceManager.GetString("Doctor_Specialty_Cardiology", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Doctor_Specialty_Gastroenterology() As String
            Get
                Return ResourceManager.GetString("Doctor_Specialty_Gastroenterology", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Doctor_Specialty_General() As String
            Get
                Return ResourceManager.GetString("Doctor_Specialty_General", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hospital_JohnsHopkins() As String
            Get
                Return ResourceManager.GetString("Hospital_JohnsHopkins", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hospital_NYPresbyterian() As String
            Get
                Return ResourceManager.GetString("Hospital_NYPresbyterian", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Hospital_UCLA() As String
            Get
                Return ResourceManager.GetString("Hospital_UCLA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property frmMain_Text() As String
            Get
                Return ResourceManager.GetString("frmMain_Text", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
