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
                    resourceMan = New Global.System.Resources.ResourceManager("Infragistics.Samples.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property frmAppearancePicker_Properties() As String
            Get
                Return ResourceManager.GetString("frmAppearancePicker_Properties", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AlignCenter() As String
            Get
                Return ResourceManager.GetString("AlignCenter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AlignLeft() As String
            Get
                Return ResourceManager.GetString("AlignLeft", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property AlignRight() As String
            Get
                Return ResourceManager.GetString("AlignRight", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Appointment() As String
            Get
                Return ResourceManager.GetString("Appointment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Bold() As String
            Get
                Return ResourceManager.GetString("Bold", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CS_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("CS_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CodeViewerTitle() As String
            Get
                Return ResourceManager.GetString("CodeViewerTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Color2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Color2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Copy() As String
            Get
                Return ResourceManager.GetString("Copy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cut() As String
            Get
                Return ResourceManager.GetString("Cut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DateFormat() As String
            Get
                Return ResourceManager.GetString("DateFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DescriptionDetailsAreaAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionDetailsAreaAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DescriptionKeyAreaAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionKeyAreaAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DescriptionLegendAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionLegendAppearance", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Find() As String
            Get
                Return ResourceManager.GetString("Find", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Find1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Find1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FindText() As String
            Get
                Return ResourceManager.GetString("FindText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property France() As String
            Get
                Return ResourceManager.GetString("France", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IGDocumentation_Page() As String
            Get
                Return ResourceManager.GetString("IGDocumentation_Page", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IGHome_Page() As String
            Get
                Return ResourceManager.GetString("IGHome_Page", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IGProducts_Page() As String
            Get
                Return ResourceManager.GetString("IGProducts_Page", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IGSupport_Page() As String
            Get
                Return ResourceManager.GetString("IGSupport_Page", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Italic() As String
            Get
                Return ResourceManager.GetString("Italic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Japan() As String
            Get
                Return ResourceManager.GetString("Japan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LineThickness() As String
            Get
                Return ResourceManager.GetString("LineThickness", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mdi_Form_Line_2() As String
            Get
                Return ResourceManager.GetString("Mdi_Form_Line_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewAppointment() As String
            Get
                Return ResourceManager.GetString("NewAppointment", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NewCaption() As String
            Get
                Return ResourceManager.GetString("NewCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NoSuggestions() As String
            Get
                Return ResourceManager.GetString("NoSuggestions", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Norway() As String
            Get
                Return ResourceManager.GetString("Norway", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Open() As String
            Get
                Return ResourceManager.GetString("Open", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Owner() As String
            Get
                Return ResourceManager.GetString("Owner", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerErrorMessage() As String
            Get
                Return ResourceManager.GetString("OwnerErrorMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OwnerErrorTitle() As String
            Get
                Return ResourceManager.GetString("OwnerErrorTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParentTask() As String
            Get
                Return ResourceManager.GetString("ParentTask", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Paste() As String
            Get
                Return ResourceManager.GetString("Paste", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Redo() As String
            Get
                Return ResourceManager.GetString("Redo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RootTask() As String
            Get
                Return ResourceManager.GetString("RootTask", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SampleTitle() As String
            Get
                Return ResourceManager.GetString("SampleTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Save() As String
            Get
                Return ResourceManager.GetString("Save", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Spelling() As String
            Get
                Return ResourceManager.GetString("Spelling", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaskPane_Tool1() As String
            Get
                Return ResourceManager.GetString("TaskPane_Tool1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaskPane_Tool2() As String
            Get
                Return ResourceManager.GetString("TaskPane_Tool2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UK() As String
            Get
                Return ResourceManager.GetString("UK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property USA() As String
            Get
                Return ResourceManager.GetString("USA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Underline() As String
            Get
                Return ResourceManager.GetString("Underline", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Undo() As String
            Get
                Return ResourceManager.GetString("Undo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VB_CodeViewerFilePath() As String
            Get
                Return ResourceManager.GetString("VB_CodeViewerFilePath", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WorldFlags() As String
            Get
                Return ResourceManager.GetString("WorldFlags", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
