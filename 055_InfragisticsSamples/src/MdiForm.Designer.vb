#Region "Imports"

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars


#End Region ' Imports

Partial Class MdiForm
    Inherits System.Windows.Forms.Form

    ' List of instance variables 
#Region "Variables"

    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider ' To support touch gestures

#End Region ' Variables

    ' List of protected functions 
#Region "Protected"
    Protected Overrides Sub Dispose(disposing As Boolean)

        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If

        MyBase.Dispose(disposing)
    End Sub

#End Region ' Protected

    ' List of private functions 
#Region "Private"

#Region "Form Initialization"
    ''' <summary>
    ''' This method is called from the constructor of the Form class. 
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiForm))
        Me.ultraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
        CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraTouchProvider1
        '
        Me.ultraTouchProvider1.ContainingControl = Me
        '
        'MdiForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "MdiForm"
        AddHandler Me.Paint, New System.Windows.Forms.PaintEventHandler(AddressOf Me.OnPaint)
        CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region ' Form Initialization

#End Region ' Private

End Class
