Imports System.Collections.Generic
Imports System.IO.Packaging
Imports Infragistics.Documents.Core.Packaging

''' <summary>
''' Exposes a System.IO.Packaging Package through the library's IPackage interface. Member calls
''' are forwarded to the wrapped package; part wrappers are cached per part, and disposing the
''' wrapper closes the package, which writes it out.
''' </summary>
Friend Class PackageWrapper
	Implements IPackage

	Private _package As Package
	Private _packagePartWrappers As Dictionary(Of PackagePart, PackagePartWrapper)

	Public Sub New(ByVal package As Package)
		_package = package
	End Sub

	''' <summary>
	''' Converts the library's RelationshipTargetMode into the System.IO.Packaging TargetMode.
	''' </summary>
	Friend Shared Function GetTargetMode(ByVal targetMode As RelationshipTargetMode) As TargetMode
		If targetMode = RelationshipTargetMode.External Then
			Return System.IO.Packaging.TargetMode.External
		End If
		Return System.IO.Packaging.TargetMode.Internal
	End Function

	''' <summary>
	''' Converts a System.IO.Packaging TargetMode into the library's RelationshipTargetMode.
	''' </summary>
	Friend Shared Function GetRelationshipTargetMode(ByVal targetMode As TargetMode) As RelationshipTargetMode
		If targetMode = System.IO.Packaging.TargetMode.External Then
			Return RelationshipTargetMode.External
		End If
		Return RelationshipTargetMode.Internal
	End Function

	''' <summary>
	''' Returns the cached wrapper for this part, creating and storing it on first request.
	''' </summary>
	Friend Function GetPackagePartWrapper(ByVal packagePart As PackagePart) As IPackagePart
		If _packagePartWrappers Is Nothing Then
			_packagePartWrappers = New Dictionary(Of PackagePart, PackagePartWrapper)()
		End If

		Dim packagePartWrapper As PackagePartWrapper = Nothing
		If Not _packagePartWrappers.TryGetValue(packagePart, packagePartWrapper) Then
			packagePartWrapper = New PackagePartWrapper(packagePart)
			_packagePartWrappers(packagePart) = packagePartWrapper
		End If
		Return packagePartWrapper
	End Function

	Public Function CreatePart(ByVal partUri As Uri, ByVal contentType As String) As IPackagePart Implements IPackage.CreatePart
		Return GetPackagePartWrapper(_package.CreatePart(partUri, contentType, CompressionOption.Normal))
	End Function

	Public Function CreateRelationship(ByVal targetUri As Uri, ByVal targetMode As RelationshipTargetMode, ByVal relationshipType As String, ByVal id As String) As IPackageRelationship Implements IPackage.CreateRelationship
		Return New PackageRelationshipWrapper(_package.CreateRelationship(targetUri, GetTargetMode(targetMode), relationshipType, id))
	End Function

	Public Function GetParts() As IEnumerable(Of IPackagePart) Implements IPackage.GetParts
		Return New PackagePartCollectionWrapper(_package.GetParts(), Me)
	End Function

	Public Function GetRelationships() As IEnumerable(Of IPackageRelationship) Implements IPackage.GetRelationships
		Return New PackageRelationshipCollectionWrapper(_package.GetRelationships())
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		_package.Close()
	End Sub

End Class
