''' <summary>
''' Opens WAV files embedded as assembly resources named "Infragistics.Win.Samples.&lt;enum
''' name&gt;.WAV" and returns their streams. It keeps the most recent stream for each SoundName
''' value so Dispose can close it. Instance creates one shared manager on first access.
''' </summary>
Public Class SoundManager : Implements IDisposable

    Private Shared _instance As SoundManager = Nothing
    Private Shared ReadOnly namespaceName As String = "Infragistics.Win.Samples"
    Private streams() As System.IO.Stream

    Public Sub New()
        ReDim Me.streams(Me.SoundCount)
    End Sub

    Public Shared ReadOnly Property Instance() As SoundManager
        Get
            If _instance Is Nothing Then
                _instance = New SoundManager
            End If

            Return _instance
        End Get
    End Property
    Public ReadOnly Property SoundCount() As Integer
        Get
            Return [Enum].GetNames(GetType(SoundName)).Length
        End Get
    End Property
    Public Function GetSound(ByVal soundName As Infragistics.Win.Samples.SoundName) As System.IO.Stream
        Dim index As Integer = CType(soundName, Integer)
        Dim extension As String = "WAV"
        Dim resource As String = String.Format("{0}.{1}.{2}", namespaceName, soundName.ToString, extension)
        Dim currentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        ' A new stream is fetched on every call and replaces the one stored for this sound;
        ' Nothing is stored and returned when no resource has that name.
        Me.streams(index) = currentAssembly.GetManifestResourceStream(resource)

        Return Me.streams(index)
    End Function
    Public Sub Dispose() Implements System.IDisposable.Dispose
        For index As Integer = 0 To Me.SoundCount - 1
            ' The streams disposed here are the same objects GetSound handed out, so callers must
            ' be done with them before Dispose.
            If Not Me.streams(index) Is Nothing Then
                Me.streams(index).Dispose()
                Me.streams(index) = Nothing
            End If
        Next
    End Sub
End Class
