Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ActiveRental.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property BlueCompact() As String
            Get
                Return ResourceManager.GetString("BlueCompact", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlueFullsize() As String
            Get
                Return ResourceManager.GetString("BlueFullsize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlueMidsize() As String
            Get
                Return ResourceManager.GetString("BlueMidsize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlueMinivan() As String
            Get
                Return ResourceManager.GetString("BlueMinivan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlueTruck() As String
            Get
                Return ResourceManager.GetString("BlueTruck", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BlueVan() As String
            Get
                Return ResourceManager.GetString("BlueVan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property California() As String
            Get
                Return ResourceManager.GetString("California", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cars() As String
            Get
                Return ResourceManager.GetString("Cars", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Feedback() As String
            Get
                Return ResourceManager.GetString("Feedback", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileExtension() As String
            Get
                Return ResourceManager.GetString("FileExtension", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Florida() As String
            Get
                Return ResourceManager.GetString("Florida", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Fuel() As String
            Get
                Return ResourceManager.GetString("Fuel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GreenCompact() As String
            Get
                Return ResourceManager.GetString("GreenCompact", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GreenMinivan() As String
            Get
                Return ResourceManager.GetString("GreenMinivan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Locations() As String
            Get
                Return ResourceManager.GetString("Locations", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewYork() As String
            Get
                Return ResourceManager.GetString("NewYork", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedCompact() As String
            Get
                Return ResourceManager.GetString("RedCompact", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedFullsize() As String
            Get
                Return ResourceManager.GetString("RedFullsize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedHauler() As String
            Get
                Return ResourceManager.GetString("RedHauler", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedMidsize() As String
            Get
                Return ResourceManager.GetString("RedMidsize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedMinivan() As String
            Get
                Return ResourceManager.GetString("RedMinivan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedTruck() As String
            Get
                Return ResourceManager.GetString("RedTruck", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RedVan() As String
            Get
                Return ResourceManager.GetString("RedVan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rent() As String
            Get
                Return ResourceManager.GetString("Rent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Service() As String
            Get
                Return ResourceManager.GetString("Service", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Services() As String
            Get
                Return ResourceManager.GetString("Services", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SubmitLabel() As String
            Get
                Return ResourceManager.GetString("SubmitLabel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SubmitMessage() As String
            Get
                Return ResourceManager.GetString("SubmitMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SubmitTitle() As String
            Get
                Return ResourceManager.GetString("SubmitTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Title() As String
            Get
                Return ResourceManager.GetString("Title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Trucks() As String
            Get
                Return ResourceManager.GetString("Trucks", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vans() As String
            Get
                Return ResourceManager.GetString("Vans", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
