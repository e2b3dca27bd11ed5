''' <summary>
''' Exposes the word typed into the dialog's text box, without surrounding whitespace.
''' </summary>
Public Class AddWordDialog

#Region "Public properties"

    Public ReadOnly Property NewWord() As String
        Get
            ' Input made only of whitespace yields an empty string.
            Return Me.tbNewWord.Text.Trim()
        End Get
    End Property

#End Region

End Class
