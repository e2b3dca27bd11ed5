Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The category and description of a property, from its Category and Description attributes; the
''' rest of ReflectionSupport is the VB copy of 108 that this part builds with.
''' </summary>
Partial Public Class ReflectionSupport

    ''' <summary>The property's category, or an empty string when it has none.</summary>
    Public Function GetPropertyCategory(ByVal propertyName As String) As String
        Dim category As CategoryAttribute = CType(GetPropertyAttribute(propertyName, GetType(CategoryAttribute)), CategoryAttribute)
        If category Is Nothing Then
            Return String.Empty
        End If
        Return category.Category
    End Function

    ''' <summary>The property's description, or an empty string when it has none.</summary>
    Public Function GetPropertyDescription(ByVal propertyName As String) As String
        Dim description As DescriptionAttribute = CType(GetPropertyAttribute(propertyName, GetType(DescriptionAttribute)), DescriptionAttribute)
        If description Is Nothing Then
            Return String.Empty
        End If
        Return description.Description
    End Function

    Private Function GetPropertyAttribute(ByVal propertyName As String, ByVal attributeType As Type) As Attribute
        Dim p As PropertyInfo = Nothing
        ' A name matching several properties (overloaded indexers) counts as missing.
        Try
            p = Me.SelectedObject.GetType().GetProperty(propertyName)
        Catch ex As AmbiguousMatchException
            Return Nothing
        End Try
        If p Is Nothing Then
            Return Nothing
        End If
        Return Attribute.GetCustomAttribute(p, attributeType, True)
    End Function

End Class
