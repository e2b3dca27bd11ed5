''' <summary>
''' Plain Form subclass, with no members of its own here.
''' </summary>
Public Class OptionsDialog
    Inherits Form
End Class
