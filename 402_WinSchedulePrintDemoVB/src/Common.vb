' Looks up a data folder path from the registry and supplies a small type-descriptor context.
' DataPath reads the unnamed default value of a fixed key under HKEY_CLASSES_ROOT each time it is
' read. CustomTypeDescriptorContext pairs an object with one of its property descriptors. It takes
' its container and services from the object's component site when it has one.
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class Common

	Private Const DataRegistryKey As String = "Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\WinDataDir"

	Public Shared ReadOnly Property DataPath() As String
		Get
			' OpenSubKey opens the key read-only and returns Nothing when the key does not exist,
			' so a missing key makes the property return Nothing instead of throwing.
			Dim key As RegistryKey = Registry.ClassesRoot.OpenSubKey(Common.DataRegistryKey)

			Dim dataPath_local As String = Nothing
			If Not (key Is Nothing) Then
				' Passing Nothing to GetValue reads the key's default value; if that value is
				' unset the property still returns Nothing.
				dataPath_local = CType(key.GetValue(Nothing), String)
				key.Close()
			End If

			Return dataPath_local
		End Get
	End Property

	''' <summary>
	''' The private constructor prevents instances; callers use the Shared members only.
	''' </summary>
	Private Sub New()
	End Sub 'New


End Class

#Region "CustomTypeDescriptorContext Class"

''' <summary>
''' Lets type converters or editors be called with a context outside a designer; the instance and
''' descriptor are fixed at construction.
''' </summary>
Friend Class CustomTypeDescriptorContext
	Implements ITypeDescriptorContext

#Region "Constructor"

	Friend Sub New(ByVal instance As Object, ByVal [property] As PropertyDescriptor)
		_instance = instance
		_property = [property]
	End Sub 'New

#End Region 'Constructor

#Region "Methods"

#Region "ITypeDescriptorContext methods"

	Public Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
	End Sub 'OnComponentChanged

	''' <summary>
	''' Always reports the change as allowed, and OnComponentChanged above does nothing, so no
	''' change notifications are raised.
	''' </summary>
	Public Function OnComponentChanging() As Boolean _
			Implements ITypeDescriptorContext.OnComponentChanging
		Return True
	End Function 'OnComponentChanging

#End Region 'ITypeDescriptorContext methods

#End Region 'Methods

#Region "Properties"

#Region "Implementation of ITypeDescriptorContext"

	Public ReadOnly Property Container() As IContainer _
			Implements ITypeDescriptorContext.Container
		Get
			' An object that is not a component, or a component with no site, yields Nothing.
			Return If(TypeOf Instance Is IComponent AndAlso DirectCast(_instance, IComponent).Site IsNot Nothing, DirectCast(_instance, IComponent).Site.Container, Nothing)
		End Get
	End Property

	Public ReadOnly Property Instance() As Object _
			Implements ITypeDescriptorContext.Instance
		Get
			Return _instance
		End Get
	End Property

	Public ReadOnly Property PropertyDescriptor() As PropertyDescriptor _
			Implements ITypeDescriptorContext.PropertyDescriptor
		Get
			Return _property
		End Get
	End Property

#End Region 'Implementation of ITypeDescriptorContext

#End Region 'Properties

#Region "Implementation of IServiceProvider"

	Public Function GetService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
		' Same rule as Container: a request is forwarded to the site, otherwise the result is
		' Nothing.
		Return If(TypeOf _instance Is IComponent AndAlso DirectCast(_instance, IComponent).Site IsNot Nothing, DirectCast(_instance, IComponent).Site.GetService(serviceType), Nothing)
	End Function 'GetService

#End Region 'Implementation of IServiceProvider

#Region "Non-Public Variables"

	Private _instance As Object
	Private _property As PropertyDescriptor

#End Region 'Non-Public Variables

End Class 'CustomTypeDescriptorContext

#End Region 'CustomTypeDescriptorContext Class
