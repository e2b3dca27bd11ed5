Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

#If Not FirstRelease Then

Namespace SamplesExplorer
Partial Public Class frm52MiscFeatures
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    ''' <summary>
    ''' InitializeComponent creates every WithEvents field of this class, so any code that reads
    ''' them belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call. On the finalizer path,
        ' disposing is False and those objects may already have been collected.
        If disposing Then
            ' components stays Nothing when the designer created no non-control components, so
            ' this check prevents a NullReferenceException.
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base form frees its window handle and child controls
        ' even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace

#End If
