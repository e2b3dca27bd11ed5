' Wraps one object and uses reflection to list the names of its public instance properties and to
' read any of them by name. PropertyNames builds its list on first access and caches it, leaving
' out properties marked DesignerSerializationVisibility Hidden. GetPropertyValue looks the
' property up again on each call and gives Nothing whenever lookup or reading fails.
Imports System.Collections
Imports System.ComponentModel
Imports System.Reflection

Public Class ReflectionSupport
	#Region "Member Variables"

	Private _selectedObject As Object
	''' <summary>
	''' Cached on first read of PropertyNames and never rebuilt, so the list reflects the object's
	''' type at that moment.
	''' </summary>
	Private _propertyNames As String()

	#End Region

	#Region "Constructor"

	Public Sub New(ByVal selectedObject As Object)
		Me._selectedObject = selectedObject
	End Sub

	#End Region

	#Region "SelectedObject"

	Public ReadOnly Property SelectedObject() As Object
		Get
			Return Me._selectedObject
		End Get
	End Property

	#End Region

	#Region "PropertyNames"

	Public ReadOnly Property PropertyNames() As String()
		Get
			If Me._propertyNames Is Nothing Then
				Dim props As PropertyInfo() = Me._selectedObject.[GetType]().GetProperties(BindingFlags.Public Or _
					 BindingFlags.Instance)
				Dim propList As New System.Collections.ArrayList(props.Length)


				For i As Integer = 0 To props.Length - 1
                       Dim isBrowsable As Boolean = True
                       Dim attributes() As Object = props(i).GetCustomAttributes(False)
					If attributes IsNot Nothing Then
						For j As Integer = 0 To attributes.Length - 1
							Try
                                   ' Any attribute of another type makes this cast throw; the
                                   ' empty Catch skips it, so only a Hidden visibility attribute
                                   ' excludes the property.
                                   Dim descriptionAttribute As DesignerSerializationVisibilityAttribute = CType(attributes(j), DesignerSerializationVisibilityAttribute)

                                   If (descriptionAttribute.Visibility = DesignerSerializationVisibility.Hidden) Then
									isBrowsable = False
								End If
							Catch ex As Exception
							End Try
						Next

                           If isBrowsable Then
                               propList.Add(props(i).Name)
                           End If
					End If
				Next

				Me._propertyNames = DirectCast(propList.ToArray(GetType([String])), String())
			End If

			Return Me._propertyNames
		End Get
	End Property

	#End Region

	#Region "GetPropertyValue"

	Public Function GetPropertyValue(ByVal propertyName As String) As Object
		Dim t As Type = Me._selectedObject.[GetType]()
		Dim p As PropertyInfo = Nothing

		Try
			' Throws for a Nothing name or when several properties share the name, for example
			' overloaded indexers; both cases give Nothing.
			p = t.GetProperty(propertyName)
		Catch ex As Exception
			Return Nothing
		End Try

		If p IsNot Nothing Then
			Try
				' A property whose value is Nothing returns the same result as a failed read, so
				' callers cannot tell them apart.
				Return p.GetValue(Me._selectedObject, Nothing)
			Catch ex As Exception
				Return Nothing
			End Try
		Else
			Return Nothing
		End If
	End Function

	#End Region
End Class
