Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("UltraFormManagerBasicFeatures_VB.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;SolidBackgroundGradientArea BackColor=&quot;White&quot; BorderColor=&quot;AppWorkspace&quot;&gt;
        '''    &lt;BorderAppearance BorderStyleBottom=&quot;Solid&quot; BorderStyleLeft=&quot;Solid&quot;
        '''                       BorderStyleRight=&quot;Solid&quot; BorderStyleTop=&quot;Solid&quot; /&gt;
        '''&lt;/SolidBackgroundGradientArea&gt;.
        '''</summary>
        Friend ReadOnly Property BorderAppearance() As String
            Get
                Return ResourceManager.GetString("BorderAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;ActiveCaptionArea TextColor=&quot;White&quot;&gt;
        '''    &lt;BackGradientStyle GradientAngle=&quot;Use Row Bounds&quot;
        '''                       GradientStyle=&quot;VerticalMirror&quot; /&gt;
        '''    &lt;BackColor Value=&quot;ActiveCaptionText&quot; /&gt;
        '''    &lt;BackColor2 Value=&quot;WhiteSmoke&quot; /&gt;
        '''&lt;/ActiveCaptionArea&gt;.
        '''</summary>
        Friend ReadOnly Property CaptionActiveAreaAppearance() As String
            Get
                Return ResourceManager.GetString("CaptionActiveAreaAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;CaptionArea TextColor=&quot;White&quot;&gt;
        '''    &lt;BackGradientStyle GradientAngle=&quot;Use Row Bounds&quot;
        '''                       GradientStyle=&quot;VerticalMirror&quot; /&gt;
        '''    &lt;BackColor Value=&quot;WindowText&quot;
        '''              Alpha=&quot;Empty&quot; /&gt;
        '''    &lt;BackColor2 Value=&quot;Gray&quot;
        '''               Alpha=&quot;Empty&quot; /&gt;
        '''&lt;/CaptionArea&gt;.
        '''</summary>
        Friend ReadOnly Property CaptionAreaAppearance() As String
            Get
                Return ResourceManager.GetString("CaptionAreaAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;&amp;amp;H5C8AA3&quot; /&gt;.
        '''</summary>
        Friend ReadOnly Property CloseButtonAppearance() As String
            Get
                Return ResourceManager.GetString("CloseButtonAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;SolidBackgroundGradientArea BackColor=&quot;Silver&quot;
        '''                                GradientDirection=&quot;VerticalMirror&quot;&gt;
        '''    &lt;BorderAppearance BorderStyleBottom=&quot;Solid&quot; BorderStyleLeft=&quot;Solid&quot;
        '''                       BorderStyleRight=&quot;Solid&quot; BorderStyleTop=&quot;Solid&quot; /&gt;
        '''&lt;/SolidBackgroundGradientArea&gt;.
        '''</summary>
        Friend ReadOnly Property CloseButtonAreaAppearance() As String
            Get
                Return ResourceManager.GetString("CloseButtonAreaAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;White&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;Summer&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property CloseButtonHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("CloseButtonHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;DarkGray&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;VerticalFlat&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property CloseButtonPressedAppearance() As String
            Get
                Return ResourceManager.GetString("CloseButtonPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance BackColor=&quot;&amp;amp;H5C8AA3&quot; /&gt;?.
        '''</summary>
        Friend ReadOnly Property DefaultButtonAppearance() As String
            Get
                Return ResourceManager.GetString("DefaultButtonAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance BackColor=&quot;Silver&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;Summer&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property DefaultButtonHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("DefaultButtonHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance BackColor=&quot;Silver&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;VerticalFlat&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property DefaultButtonPressedAppearance() As String
            Get
                Return ResourceManager.GetString("DefaultButtonPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets the background appearance of active caption area..
        '''</summary>
        Friend ReadOnly Property DescriptionCaptionActiveAreaAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionCaptionActiveAreaAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets background appearance of the caption area..
        '''</summary>
        Friend ReadOnly Property DescriptionCaptionAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionCaptionAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of close button..
        '''</summary>
        Friend ReadOnly Property DescriptionCloseBtnAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionCloseBtnAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of close button when hover effect is invoked..
        '''</summary>
        Friend ReadOnly Property DescriptionCloseBtnHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionCloseBtnHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of close button when pressed..
        '''</summary>
        Friend ReadOnly Property DescriptionCloseBtnPressedAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionCloseBtnPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This Project demonstrates setting appearance properties at the Form Level in my TitleBar and adding additional buttons to the Form.  This Project&apos;s source code shows how one is able to use XML to set the appearance of each form level item. Each Form level object&apos;s Appearance is defined through an XML object and passed in to assign the appearance. One is able to use Visual Studio&apos;s MyEditor to type specifics for a given item as define [rest of string was truncated]&quot;;.
        '''</summary>
        Friend ReadOnly Property DescriptionDefault() As String
            Get
                Return ResourceManager.GetString("DescriptionDefault", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets the appearance of ALL of the Default close, maximize, minimize, and restore buttons..
        '''</summary>
        Friend ReadOnly Property DescriptionDefBtnsAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionDefBtnsAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of ALL of the Default close, maximize, minimize, and restore buttons when hover effect is invoked..
        '''</summary>
        Friend ReadOnly Property DescriptionDefBtnsHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionDefBtnsHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of ALL of the Default close, maximize, minimize, and restore buttons when pressed..
        '''</summary>
        Friend ReadOnly Property DescriptionDefBtnsPressedAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionDefBtnsPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets form&apos;s border appearance..
        '''</summary>
        Friend ReadOnly Property DescriptionFormBorderAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionFormBorderAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of maximize button..
        '''</summary>
        Friend ReadOnly Property DescriptionMaxBtnAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMaxBtnAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of maximize button when hover effect is invoked..
        '''</summary>
        Friend ReadOnly Property DescriptionMaxBtnHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMaxBtnHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of maximize button when pressed..
        '''</summary>
        Friend ReadOnly Property DescriptionMaxBtnPressedAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMaxBtnPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of minimize button..
        '''</summary>
        Friend ReadOnly Property DescriptionMinBtnAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMinBtnAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of minimize button when hover effect is invoked..
        '''</summary>
        Friend ReadOnly Property DescriptionMinBtnHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMinBtnHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of minimize button when pressed..
        '''</summary>
        Friend ReadOnly Property DescriptionMinBtnPressedAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionMinBtnPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of restore button..
        '''</summary>
        Friend ReadOnly Property DescriptionResBtnAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionResBtnAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of restore button when hover effect is invoked..
        '''</summary>
        Friend ReadOnly Property DescriptionResBtnHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionResBtnHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sets appearance of restore button when pressed..
        '''</summary>
        Friend ReadOnly Property DescriptionResBtnPressedAppearance() As String
            Get
                Return ResourceManager.GetString("DescriptionResBtnPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;&amp;amp;H5C8AA3&quot; /&gt;.
        '''</summary>
        Friend ReadOnly Property MaximizeButtonAppearance() As String
            Get
                Return ResourceManager.GetString("MaximizeButtonAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;White&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;Summer&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property MaximizeButtonHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("MaximizeButtonHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;DarkGray&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;VerticalFlat&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property MaximizeButtonPressedAppearance() As String
            Get
                Return ResourceManager.GetString("MaximizeButtonPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;&amp;amp;H5C8AA3&quot; /&gt;.
        '''</summary>
        Friend ReadOnly Property MinimizeButtonAppearance() As String
            Get
                Return ResourceManager.GetString("MinimizeButtonAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;White&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;Summer&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property MinimizeButtonHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("MinimizeButtonHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;DarkGray&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;VerticalFlat&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property MinimizeButtonPressedAppearance() As String
            Get
                Return ResourceManager.GetString("MinimizeButtonPressedAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;&amp;amp;H5C8AA3&quot; /&gt;.
        '''</summary>
        Friend ReadOnly Property RestoreButtonAppearance() As String
            Get
                Return ResourceManager.GetString("RestoreButtonAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;White&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;Summer&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property RestoreButtonHotTrackAppearance() As String
            Get
                Return ResourceManager.GetString("RestoreButtonHotTrackAppearance", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Appearance ForeColor=&quot;DarkGray&quot;&gt;
        '''    &lt;BackGradientStyle GradientStyle=&quot;VerticalFlat&quot; /&gt;
        '''&lt;/Appearance&gt;.
        '''</summary>
        Friend ReadOnly Property RestoreButtonPressedAppearance() As String
            Get
                Return ResourceManager.GetString("RestoreButtonPressedAppearance", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
