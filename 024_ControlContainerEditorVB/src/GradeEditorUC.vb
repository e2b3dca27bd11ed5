''' <summary>
''' Edits one set of three season grades and exposes it as a one-item list, built on first read from
''' the three editors and then cached. Any editor change, or any property change on the cached item,
''' drops the cache and raises GradesChanged, so the next read rebuilds the list from the editors.
''' Setting the list moves the PropertyChanged subscription to the new single item and pushes its
''' values into the editors.
''' </summary>
Public Class GradeEditorUC

#Region "definitions"

  Public Event GradesChanged As EventHandler

#End Region

#Region "Properties"

  <System.ComponentModel.Browsable(False), _
   System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
  Public Property Grades As List(Of Grades)
    Get
      ' The cache lasts until FireGradesChanged clears it, so repeated reads return the same list
      ' and the same item.
      If Me.cachedGrades IsNot Nothing Then
        Return Me.cachedGrades
      Else
        Dim grade As New Grades
        grade.Fall = uneFall.Value
        grade.Winter = uneWinter.Value
        grade.Spring = uneSpring.Value

        ' Subscribing lets edits made through the returned item flow back into the editors and
        ' raise GradesChanged.
        AddHandler grade.PropertyChanged, AddressOf GradeEditorUC_PropertyChanged

        Me.cachedGrades = New List(Of Grades)
        Me.cachedGrades.Add(grade)
        Return Me.cachedGrades
      End If
    End Get
    Set(ByVal value As List(Of Grades))
      If (Me.cachedGrades IsNot value) Then
        ' Only a single-item list is ever subscribed, so only that shape is unsubscribed here.
        ' This check matches the one below, so handlers never pile up on one item.
        If (Me.cachedGrades IsNot Nothing) AndAlso (Me.cachedGrades.Count = 1) Then
          RemoveHandler Me.cachedGrades(0).PropertyChanged, AddressOf GradeEditorUC_PropertyChanged
        End If

        Me.cachedGrades = value

        If (Me.cachedGrades IsNot Nothing) AndAlso (Me.cachedGrades.Count = 1) Then
          AddHandler Me.cachedGrades(0).PropertyChanged, AddressOf GradeEditorUC_PropertyChanged
        End If

        Me.UpdateUI()
      End If
    End Set
  End Property

#End Region

#Region "methods"

  Private Sub FireGradesChanged()
    If (Me.cachedGrades IsNot Nothing) AndAlso (Me.cachedGrades.Count = 1) Then
      RemoveHandler cachedGrades(0).PropertyChanged, AddressOf GradeEditorUC_PropertyChanged
    End If
    Me.cachedGrades = Nothing

    RaiseEvent GradesChanged(Me, EventArgs.Empty)
  End Sub

  Private Sub UpdateUI()
    ' A null list clears all three editors; any non-null list shows its first item only.
    If (Me.cachedGrades Is Nothing) Then
      'can't show multiple selected items
      Me.uneFall.Value = InlineAssignHelper(Me.uneWinter.Value, InlineAssignHelper(Me.uneSpring.Value, Nothing))

      Return
    End If

    ' cachedGrades is non-null here, so this reads the cache rather than rebuilding it.
    Dim customGrade As Grades = Me.Grades(0)

    Me.uneFall.Value = customGrade.Fall
    Me.uneSpring.Value = customGrade.Spring
    Me.uneWinter.Value = customGrade.Winter
  End Sub

  Private Sub GradeEditorUC_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
    Me.UpdateUI()
    ' UpdateUI must run first, because it reads the cache that FireGradesChanged then discards.
    Me.FireGradesChanged()
  End Sub

  Private Sub une_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uneFall.ValueChanged, uneWinter.ValueChanged, uneSpring.ValueChanged
    Me.FireGradesChanged()
  End Sub

#End Region

  Private cachedGrades As List(Of Grades)

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub
  ''' <summary>
  ''' Assigns value to target and returns it, which lets UpdateUI set all three editors in one
  ''' statement.
  ''' </summary>
  Private Shared Function InlineAssignHelper(Of T)(ByRef target As T, ByVal value As T) As T
    target = value
    Return value
  End Function
End Class

Public Class Grades
  Implements System.ComponentModel.INotifyPropertyChanged

#Region "Properties"

  Public Property Fall As Double
    Get
      Return Me.m_fall
    End Get
    Set(ByVal value As Double)
      ' The inequality guard keeps equal values silent: setting Fall from 3.0 to 3.0 raises no
      ' PropertyChanged.
      If Me.m_fall <> value Then
        Me.m_fall = value
        Me.FirePropertyChanged("Fall")
      End If
    End Set
  End Property
  Private m_fall As Double

  Public Property Winter As Double
    Get
      Return Me.m_winter
    End Get
    Set(ByVal value As Double)
      If Me.m_winter <> value Then
        Me.m_winter = value
        Me.FirePropertyChanged("Winter")
      End If
    End Set
  End Property
  Private m_winter As Double

  Public Property Spring As Double
    Get
      Return Me.m_spring
    End Get
    Set(ByVal value As Double)
      If Me.m_spring <> value Then
        Me.m_spring = value
        Me.FirePropertyChanged("Spring")
      End If
    End Set
  End Property
  Private m_spring As Double

#End Region

#Region "Implements INotifyPropertyChanged"

  ''' <summary>
  ''' The event carries the property's name, but GradeEditorUC ignores it and redraws all three
  ''' editors.
  ''' </summary>
  Protected Sub FirePropertyChanged(ByVal propertyName As String)
    RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
  End Sub

  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

#End Region

End Class
