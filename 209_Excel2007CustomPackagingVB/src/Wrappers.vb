' Adapts the System.IO.Packaging part, relationship and collection objects to the IPackagePart and
' IPackageRelationship interfaces, so code written against those interfaces can read and write an
' Open Packaging Conventions package. Each wrapper holds one underlying object and forwards calls
' to it. Target modes are converted in both directions through PackageWrapper helpers. Wrappers
' are built lazily and cached in dictionaries keyed by the underlying object, so repeated lookups
' of the same relationship through one cache return the same wrapper instance. The collection
' wrappers hand out enumerators that forward MoveNext and Reset, and convert each element only
' when Current is read.
Imports System.Collections.Generic
Imports System.IO
Imports System.IO.Packaging
Imports Infragistics.Documents.Core.Packaging

''' <summary>
''' Wraps one PackagePart; all its caches start empty and are filled on first use, so a freshly
''' built wrapper costs only the field assignment.
''' </summary>
Friend Class PackagePartWrapper
	Implements IPackagePart
#Region "Private Members"

	Private _packagePart As PackagePart
	Private _packageWrapper As PackageWrapper
	Private _packageRelationshipCollectionWrapper As PackageRelationshipCollectionWrapper
	''' <summary>
	''' Cache for GetRelationship, keyed by the underlying relationship; separate from the cache
	''' inside _packageRelationshipCollectionWrapper, so the two paths can yield different wrapper
	''' objects for the same relationship.
	''' </summary>
	Private _packageRelationshipWrappers As Dictionary(Of PackageRelationship, PackageRelationshipWrapper)

#End Region ' Private Members

#Region "Constructor"

	Public Sub New(ByVal packagePart As PackagePart)
		_packagePart = packagePart
	End Sub

#End Region ' Constructor

#Region "Properties"

#Region "Private Properties"

	''' <summary>
	''' Creates the dictionary on first access, so parts whose relationships are never looked up by
	''' id allocate none.
	''' </summary>
	Private ReadOnly Property PackageRelationshipWrappers() As Dictionary(Of PackageRelationship, PackageRelationshipWrapper)
		Get
               If (_packageRelationshipWrappers Is Nothing) Then
                   _packageRelationshipWrappers = New Dictionary(Of PackageRelationship, PackageRelationshipWrapper)()
               End If

               Return _packageRelationshipWrappers
           End Get
	End Property

#End Region ' Private Properties

#End Region ' Properties

#Region "Methods"

#Region "Private Methods"

	''' <summary>
	''' Looks up the cache first and only wraps on a miss, storing the new wrapper before returning
	''' it; calling twice with the same relationship returns the same instance.
	''' </summary>
	Private Function GetPackageRelationshipWrapper(ByVal packageRelationship As PackageRelationship) As PackageRelationshipWrapper
           Dim packageRelationshipWrapper As PackageRelationshipWrapper = Nothing
           If PackageRelationshipWrappers.TryGetValue(packageRelationship, packageRelationshipWrapper) Then
               Return packageRelationshipWrapper
           Else
               packageRelationshipWrapper = New PackageRelationshipWrapper(packageRelationship)
               PackageRelationshipWrappers(packageRelationship) = packageRelationshipWrapper
               Return packageRelationshipWrapper
           End If
       End Function

#End Region ' Private Methods

#Region "IPackagePart Members"

#Region "Properties"

	Public ReadOnly Property ContentType() As String Implements IPackagePart.ContentType
		Get
			Return _packagePart.ContentType
		End Get
	End Property

	''' <summary>
	''' The PackageWrapper is built once per part wrapper and then reused; two part wrappers over
	''' parts of one package each build their own PackageWrapper here.
	''' </summary>
	Public ReadOnly Property [Package]() As IPackage Implements IPackagePart.Package
		Get
               If (_packageWrapper Is Nothing) Then
                   _packageWrapper = New PackageWrapper(_packagePart.Package)
               End If

               Return _packageWrapper
           End Get
	End Property

	Public ReadOnly Property Uri() As Uri Implements IPackagePart.Uri
		Get
			Return _packagePart.Uri
		End Get
	End Property
#End Region ' Properties

#Region "Public Methods"

	''' <summary>
	''' Converts the interface target mode to the System.IO.Packaging TargetMode before creating the
	''' relationship; the returned wrapper is not added to the GetRelationship cache, so a later
	''' GetRelationship with this id returns a different wrapper object.
	''' </summary>
	Public Function CreateRelationship(ByVal targetUri As Uri, ByVal targetMode As RelationshipTargetMode, ByVal relationshipType As String, ByVal id As String) As IPackageRelationship Implements IPackagePart.CreateRelationship
		Dim convertedTargetMode As TargetMode = PackageWrapper.GetTargetMode(targetMode)
           Return New PackageRelationshipWrapper(_packagePart.CreateRelationship(targetUri, convertedTargetMode, relationshipType, id))
       End Function

	''' <summary>
	''' Fetches the relationship by id from the underlying part, then routes it through the cache so
	''' repeated calls with one id share a wrapper.
	''' </summary>
	Public Function GetRelationship(ByVal id As String) As IPackageRelationship Implements IPackagePart.GetRelationship
		Dim packageRelationship = _packagePart.GetRelationship(id)
		Return GetPackageRelationshipWrapper(packageRelationship)
	End Function

	''' <summary>
	''' The first call fetches and wraps the part's relationship collection; every later call
	''' returns that same collection wrapper.
	''' </summary>
	Public Function GetRelationships() As IEnumerable(Of IPackageRelationship) Implements IPackagePart.GetRelationships
		If _packageRelationshipCollectionWrapper Is Nothing Then
               Dim packageRelationshipCollection = _packagePart.GetRelationships()
               _packageRelationshipCollectionWrapper = New PackageRelationshipCollectionWrapper(packageRelationshipCollection)
           End If

           Return _packageRelationshipCollectionWrapper
       End Function

	''' <summary>
	''' Passes mode and access straight through; the caller owns the returned stream and must close
	''' it.
	''' </summary>
	Public Function GetStream(ByVal mode As FileMode, ByVal access As FileAccess) As Stream Implements IPackagePart.GetStream
		Return _packagePart.GetStream(mode, access)
	End Function

#End Region ' Public Methods

#End Region ' IPackagePart Members

#End Region ' Methods
End Class

''' <summary>
''' Exposes a PackagePartCollection as IPackagePart items, delegating the conversion of each part to
''' the PackageWrapper passed in.
''' </summary>
Friend Class PackagePartCollectionWrapper
	Implements IEnumerable(Of IPackagePart)
#Region "Member Variables"

	Private _packagePartCollection As PackagePartCollection
	''' <summary>
	''' Supplies GetPackagePartWrapper to every enumerator this collection creates, so part wrappers
	''' come from that PackageWrapper rather than being built here.
	''' </summary>
	Private _packageWrapper As PackageWrapper

#End Region ' Member Variables

#Region "Constructor"

	Public Sub New(ByVal packagePartCollection As PackagePartCollection, ByVal packageWrapper As PackageWrapper)
		_packagePartCollection = packagePartCollection
		_packageWrapper = packageWrapper
	End Sub

#End Region ' Constructor

#Region "Methods"

#Region "Public Methods"

	Public Function GetEnumerator() As IEnumerator(Of IPackagePart) Implements IEnumerable(Of IPackagePart).GetEnumerator
		' Each call starts a fresh enumeration over the underlying collection, so the wrapper can
		' be enumerated more than once.
		Return New PackagePartEnumerator(_packageWrapper, _packagePartCollection.GetEnumerator())
	End Function

	''' <summary>
	''' Non-generic IEnumerable entry point; returns the same typed enumerator, so For Each over an
	''' untyped reference behaves identically.
	''' </summary>
	Public Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
		Return GetEnumerator()
	End Function

#End Region ' Public Methods

#End Region ' Methods

#Region "PackagePartEnumerator Class"

	''' <summary>
	''' Forwards movement to the underlying part enumerator and converts only on Current; MoveNext
	''' must return True before Current is read, as with any enumerator.
	''' </summary>
	Public Class PackagePartEnumerator
		Implements IEnumerator(Of IPackagePart)

		Private packageWrapper As PackageWrapper

		Private packagePartCollectionEnumerator As IEnumerator(Of PackagePart)

		Public Sub New(ByVal packageWrapper As PackageWrapper, ByVal packagePartCollectionEnumerator As IEnumerator(Of PackagePart))
			Me.packageWrapper = packageWrapper
			Me.packagePartCollectionEnumerator = packagePartCollectionEnumerator
           End Sub

#Region "Methods"

#Region "Public Methods"

		Public Function MoveNext() As Boolean Implements IEnumerator(Of IPackagePart).MoveNext
			Return packagePartCollectionEnumerator.MoveNext()
		End Function

		Public Sub Reset() Implements IEnumerator(Of IPackagePart).Reset
			packagePartCollectionEnumerator.Reset()
		End Sub

#End Region ' Public Methods

#Region "Private Methods"

		Private ReadOnly Property IEnumerable_Enumerator_Current() As Object Implements IEnumerator.Current
			Get
				Return Current
			End Get
		End Property

#End Region ' Private Methods

#End Region ' Methods

#Region "Properties"

		Public ReadOnly Property Current() As IPackagePart Implements IEnumerator(Of IPackagePart).Current
			Get
				' Conversion happens on every read of Current, not in MoveNext; reading Current
				' twice at one position calls GetPackagePartWrapper twice.
				Return packageWrapper.GetPackagePartWrapper(packagePartCollectionEnumerator.Current)
			End Get
		End Property

#End Region ' Properties

#Region "IDisposable"

		Private disposedValue As Boolean = False

		''' <summary>
		''' The flag lets the disposing branch run at most once; no resources are released at this
		''' point.
		''' </summary>
		Protected Overridable Sub Dispose(ByVal disposing As Boolean)
			If Not Me.disposedValue Then
				If disposing Then
				End If
			End If
			Me.disposedValue = True
		End Sub

#Region " IDisposable Support "

		Public Sub Dispose() Implements IEnumerator(Of IPackagePart).Dispose
			' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
			Dispose(True)
			' Tells the garbage collector not to run a finalizer for this enumerator once Dispose
			' has run.
			GC.SuppressFinalize(Me)
		End Sub

#End Region

#End Region ' IDisposable

	End Class

#End Region ' PackagePartEnumerator Class

End Class

''' <summary>
''' Read-only view of one PackageRelationship; every property reads the underlying object on each
''' call, so nothing is copied at construction.
''' </summary>
Friend Class PackageRelationshipWrapper
	Implements IPackageRelationship
#Region "Private Members"

	Private _packageRelationship As PackageRelationship

#End Region ' Private Members

#Region "Constructor"

	Public Sub New(ByVal packageRelationship As PackageRelationship)
		_packageRelationship = packageRelationship
	End Sub

#End Region ' Constructor

#Region "Properties"

#Region "IPackageRelationship Members"

	Public ReadOnly Property Id() As String Implements IPackageRelationship.Id
		Get
			Return _packageRelationship.Id
		End Get
	End Property

	Public ReadOnly Property RelationshipType() As String Implements IPackageRelationship.RelationshipType
		Get
			Return _packageRelationship.RelationshipType
		End Get
	End Property

	Public ReadOnly Property SourceUri() As Uri Implements IPackageRelationship.SourceUri
		Get
			Return _packageRelationship.SourceUri
		End Get
	End Property

	Public ReadOnly Property TargetMode() As RelationshipTargetMode Implements IPackageRelationship.TargetMode
		Get
               ' Maps the System.IO.Packaging TargetMode back to the interface's
               ' RelationshipTargetMode; this is the reverse of the conversion CreateRelationship
               ' performs.
               Return PackageWrapper.GetRelationshipTargetMode(_packageRelationship.TargetMode)
           End Get
	End Property

	Public ReadOnly Property TargetUri() As Uri Implements IPackageRelationship.TargetUri
		Get
			Return _packageRelationship.TargetUri
		End Get
	End Property

#End Region ' IPackageRelationship Members

#End Region ' Properties
End Class

''' <summary>
''' Exposes a PackageRelationshipCollection as IPackageRelationship items, keeping its own wrapper
''' cache shared by all enumerators it creates.
''' </summary>
Friend Class PackageRelationshipCollectionWrapper
	Implements IEnumerable(Of IPackageRelationship)
#Region "Private Member"

	Private _packageRelationshipCollection As PackageRelationshipCollection
	''' <summary>
	''' Shared across enumerations, so walking the collection twice yields the same wrapper objects
	''' for the same relationships.
	''' </summary>
	Private _packageRelationshipWrappers As Dictionary(Of PackageRelationship, PackageRelationshipWrapper)

#End Region ' Private Member

#Region "Constructor"

	Public Sub New(ByVal packageRelationships As PackageRelationshipCollection)
		_packageRelationshipCollection = packageRelationships
	End Sub

#End Region ' Constructor

#Region "Properties"

#Region "Private Properties"

	Private ReadOnly Property PackageRelationshipWrappers() As Dictionary(Of PackageRelationship, PackageRelationshipWrapper)
		Get
               If (_packageRelationshipWrappers Is Nothing) Then
                   _packageRelationshipWrappers = New Dictionary(Of PackageRelationship, PackageRelationshipWrapper)()
               End If

               Return _packageRelationshipWrappers
           End Get
	End Property

#End Region ' Private Properties

#End Region ' Properties

#Region "Methods"

#Region "Private Methods"

	''' <summary>
	''' Same lookup-then-create pattern as in PackagePartWrapper; the nested enumerator calls this
	''' private method, which its nesting inside this class permits.
	''' </summary>
	Private Function GetPackageRelationshipWrapper(ByVal packageRelationship As PackageRelationship) As PackageRelationshipWrapper
           Dim packageRelationshipWrapper As PackageRelationshipWrapper = Nothing
           If PackageRelationshipWrappers.TryGetValue(packageRelationship, packageRelationshipWrapper) Then
               Return packageRelationshipWrapper
           Else
               packageRelationshipWrapper = New PackageRelationshipWrapper(packageRelationship)
               PackageRelationshipWrappers(packageRelationship) = packageRelationshipWrapper
               Return packageRelationshipWrapper
           End If
       End Function

#End Region ' Private Methods

#Region "Public Methods"

	Public Function GetEnumerator() As IEnumerator(Of IPackageRelationship) Implements IEnumerable(Of IPackageRelationship).GetEnumerator
		' Passes Me so the enumerator converts elements through this collection's cache rather
		' than building unshared wrappers.
		Return New PackageRelationShipEnumerator(Me, _packageRelationshipCollection.GetEnumerator())
	End Function

	Public Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
		Return GetEnumerator()
	End Function

#End Region ' Public Methods

#End Region ' Methods

#Region "PackageRelationShipEnumerator Class"

	''' <summary>
	''' Forwards MoveNext and Reset to the underlying relationship enumerator and converts elements
	''' only when Current is read.
	''' </summary>
	Public Class PackageRelationShipEnumerator
		Implements IEnumerator(Of IPackageRelationship)
		Private packageRelationshipCollectionWrapper As PackageRelationshipCollectionWrapper
		Private packageRelationshipCollectionEnumerator As IEnumerator(Of PackageRelationship)

		Public Sub New(ByVal packageRelationshipCollectionWrapper As PackageRelationshipCollectionWrapper, ByVal packageRelationshipCollectionEnumerator As IEnumerator(Of PackageRelationship))
			Me.packageRelationshipCollectionWrapper = packageRelationshipCollectionWrapper
			Me.packageRelationshipCollectionEnumerator = packageRelationshipCollectionEnumerator
           End Sub

#Region "Properties"

		Public ReadOnly Property Current() As IPackageRelationship Implements IEnumerator(Of IPackageRelationship).Current
			Get
				' Each read of Current goes through the owning collection's cache, so repeated
				' reads at one position return one instance.
				Return packageRelationshipCollectionWrapper.GetPackageRelationshipWrapper(packageRelationshipCollectionEnumerator.Current)
               End Get
           End Property

#End Region ' Properties

#Region "Methods"
		Public Function MoveNext() As Boolean Implements IEnumerator(Of IPackageRelationship).MoveNext
			Return packageRelationshipCollectionEnumerator.MoveNext()
		End Function

		Private ReadOnly Property IEnumerable_Enumerator_Current() As Object Implements IEnumerator.Current
			Get
				Return Current
			End Get
		End Property

		Public Sub Reset() Implements IEnumerator(Of IPackageRelationship).Reset
			packageRelationshipCollectionEnumerator.Reset()
		End Sub

#End Region ' Methods

#Region "IDisposable"

		Private disposedValue As Boolean = False
		''' <summary>
		''' The flag makes the disposing branch run at most once; nothing is released at this point.
		''' </summary>
		Protected Overridable Sub Dispose(ByVal disposing As Boolean)
			If Not Me.disposedValue Then
				If disposing Then
				End If
			End If
			Me.disposedValue = True
		End Sub

#Region " IDisposable Support "

		Public Sub Dispose() Implements IEnumerator(Of IPackageRelationship).Dispose
			' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
			Dispose(True)
			GC.SuppressFinalize(Me)
		End Sub

#End Region
#End Region ' IDisposable

	End Class

#End Region ' PackageRelationShipEnumerator Class

End Class
