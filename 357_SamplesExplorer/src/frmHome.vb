' Declares the frmHome form class in the SamplesExplorer namespace, with an empty body.
Namespace SamplesExplorer
Public Class frmHome

End Class
End Namespace
