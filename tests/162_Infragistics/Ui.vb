''' <summary>Finds the forms' controls by name (both programs' tests use it).</summary>
Friend Module Ui

    Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

End Module
