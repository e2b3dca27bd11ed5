' Draws a smiley-face annotation into an UltraChart scene graph: a yellow circle, a mouth shape
' picked by the PsychologicalState property, then two eyes, each added to the scene as a separate
' primitive. The overload taking a parent primitive only resolves a point and passes it to the
' point overload, so all drawing is in one place. Location is kept for the IAnnotation contract
' and is not read while drawing.
Imports System
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Shared.Styles
Imports System.Drawing

<System.ComponentModel.TypeConverter(GetType (System.ComponentModel.ExpandableObjectConverter))> Public Class MrAnnotation
	Implements IAnnotation

	Public Sub New()

	End Sub

	Private _location As Location = New Location

	#Region "IAnnotation Members"

	Public Sub RenderAnnotation(ByVal scene As SceneGraph, ByVal renderPoint As Point) Implements Infragistics.UltraChart.Resources.Appearance.IAnnotation.RenderAnnotation

' Assigned only by the one state branch below that matches, then styled and added like the other
' parts.
Dim facial As Primitive = Nothing

' Radius 50 around the render point; every mouth and eye offset below (at most 30 across, 30 down)
' stays inside it.
Dim face As New Ellipse(renderPoint, 50)
face.PE.Fill = Color.Yellow
face.PE.StrokeWidth = 5
scene.Add(face)


If Me.PsychologicalState = PsychologicalState.Elation Then
	' Elation is a radius-40 wedge centred on the render point, starting at angle 0 and sweeping
	' 180.
	facial = New Wedge(renderPoint, 40, 0, 180)
Else
	If Me.PsychologicalState = PsychologicalState.Rage Then
		' These are the same Wedge arguments as Elation, but with start angle 180 instead of 0 and the
		' center moved 30 down, so the opposite half is drawn.
		facial = New Wedge(New Point(renderPoint.X, renderPoint.Y + 30), 30, 180, 180)
	Else
		If Me.PsychologicalState = PsychologicalState.Tension Then
			' Tension is a 60 by 10 bar from X-30 to X+30 and from Y+10 to Y+20.
			facial = New Box(New Rectangle(renderPoint.X - 30, renderPoint.Y + 10, 60, 10))
		Else
			If Me.PsychologicalState = PsychologicalState.Apathy Then
				facial = New Line(New Point(renderPoint.X - 30, renderPoint.Y + 20), New Point(renderPoint.X + 30, renderPoint.Y + 20))
			Else
				If Me.PsychologicalState = PsychologicalState.Ambivalence Then
					' Unlike Apathy's level line at Y+20, the right end is raised to Y, so it
					' rises 20 over 60 across.
					facial = New Line(New Point(renderPoint.X - 30, renderPoint.Y + 20), New Point(renderPoint.X + 30, renderPoint.Y))
				End If
			End If
		End If
	End If
End If

facial.PE.Fill = Color.Black
facial.PE.FillStopColor = Color.White
facial.PE.ElementType = CType(8, PaintElementType)
facial.PE.Hatch = CType(3, FillHatchStyle)
facial.PE.StrokeWidth = 3

scene.Add(facial)

' Eyes have radius 5, sit 20 left and right of and 20 above the centre, and are the same for every
' state.
Dim eye1 As New Ellipse(New Point(renderPoint.X - 20, renderPoint.Y - 20), 5)
Dim eye2 As New Ellipse(New Point(renderPoint.X + 20, renderPoint.Y - 20), 5)

eye1.PE.Fill = Color.Black
eye2.PE.Fill = Color.Black

scene.Add(eye1)
scene.Add(eye2)

	End Sub

	Public Sub RenderAnnotation(ByVal scene As SceneGraph, ByVal parent As Infragistics.UltraChart.Core.Primitives.Primitive) Implements Infragistics.UltraChart.Resources.Appearance.IAnnotation.RenderAnnotation
		' Converts the parent primitive to a point so this overload draws exactly what the point
		' overload draws.
		Dim renderPoint as Point = Annotation.GetRenderPointFromParent(parent)
		RenderAnnotation(scene, renderPoint)
	End Sub

	Public Property Location() As Location Implements Infragistics.UltraChart.Resources.Appearance.IAnnotation.Location
		Get
			Return _location
		End Get
		Set
			_location = Value
		End Set
	End Property

	#End Region

    Private _psychologicalState As PsychologicalState

    Public Property PsychologicalState() As PsychologicalState
        Get
            Return _psychologicalState
        End Get
        Set(ByVal value As PsychologicalState)
            _psychologicalState = value
        End Set
    End Property

    ''' <summary>
    ''' Fixed label, the same for every state.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return "Mr. Annotation!"
    End Function
End Class
