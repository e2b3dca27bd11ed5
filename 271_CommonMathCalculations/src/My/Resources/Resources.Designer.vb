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
                    resourceMan = New Global.System.Resources.ResourceManager("CommonMathCalculations.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property RoundResult() As String
            Get
                Return ResourceManager.GetString("RoundResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SquareRootResult() As String
            Get
                Return ResourceManager.GetString("SquareRootResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AbsoluteValueResult() As String
            Get
                Return ResourceManager.GetString("AbsoluteValueResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IsEvenResult() As String
            Get
                Return ResourceManager.GetString("IsEvenResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IsOddResult() As String
            Get
                Return ResourceManager.GetString("IsOddResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IsPrimeResult() As String
            Get
                Return ResourceManager.GetString("IsPrimeResult", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Even() As String
            Get
                Return ResourceManager.GetString("Even", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NotEven() As String
            Get
                Return ResourceManager.GetString("NotEven", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Odd() As String
            Get
                Return ResourceManager.GetString("Odd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NotOdd() As String
            Get
                Return ResourceManager.GetString("NotOdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prime() As String
            Get
                Return ResourceManager.GetString("Prime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NotPrime() As String
            Get
                Return ResourceManager.GetString("NotPrime", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
