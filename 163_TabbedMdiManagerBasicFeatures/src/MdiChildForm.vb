''' <summary>
''' Plain Form subclass, with no members of its own here.
''' </summary>
Public Class MdiChildForm
    Inherits Form
End Class
