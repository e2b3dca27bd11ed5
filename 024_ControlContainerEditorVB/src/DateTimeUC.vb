Imports Microsoft.VisualBasic

Public Class DateTimeUC

#Region "definitions"

  Public Event DateChanged As EventHandler
  Private cachedDate As Nullable(Of Date) 'used to ensure two-way updates will not "lose" parts (such as time) of data
#End Region

#Region "Properties"

  <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
  Public Property [Date] As Date
    Get
      If Me.cachedDate.HasValue Then
        Return Me.cachedDate.Value
      Else
        Dim temp As DateTime = Me.dteDate.DateTime
        Dim newTime As System.DateTime
        ' An empty time field counts as midnight; only hour, minute and second are kept, so a time
        ' of 14:30:15.500 gives the picked day at 14:30:15.
        newTime = CDate(If(Me.umeTime.Value IsNot Nothing, DirectCast(Me.umeTime.Value, DateTime), DateTime.Today))
        Me.cachedDate = New DateTime(temp.Year, temp.Month, temp.Day, newTime.Hour, newTime.Minute, newTime.Second)

        return Me.cachedDate.Value
      End If
    End Get
    Set(value As Date)
      Me.dteDate.Value = value
      Me.umeTime.Value = value
      Me.cachedDate = value
    End Set
  End Property

#End Region

#Region "methods"

  Private Sub DateValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
            Handles dteDate.ValueChanged, umeTime.ValueChanged
    ' Clear first so DateChanged handlers read a value rebuilt from both editors.
    Me.cachedDate = Nothing


    RaiseEvent DateChanged(Me, EventArgs.Empty)
  End Sub

#End Region

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

End Class
