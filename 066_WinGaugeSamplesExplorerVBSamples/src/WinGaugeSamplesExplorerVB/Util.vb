Imports System.Diagnostics

Namespace Global.WinGaugeSamplesExplorerVB

    ''' <summary>
    ''' Shared helpers of the gauge samples: a random number source and the processor load.
    ''' </summary>
    Public Class Util

        Private Shared _CpuCounter As PerformanceCounter
        Private Shared ReadOnly _Randomizer As New Random()

        Shared Sub New()
            ' If the counter cannot be made, CpuUsage returns its fixed fallback instead.
            Try
                _CpuCounter = New PerformanceCounter("Processor", "% Processor Time")
                _CpuCounter.InstanceName = "_Total"
            Catch ex As Exception
                _CpuCounter = Nothing
            End Try
        End Sub

        Private Sub New()
        End Sub

        ''' <summary>The processor load in percent (13.13 when no counter is available).</summary>
        Public Shared Function CpuUsage() As Single
            If _CpuCounter IsNot Nothing Then
                Try
                    Return _CpuCounter.NextValue()
                Catch ex As Exception
                End Try
            End If
            Return 13.13F
        End Function

        Public Shared ReadOnly Property Randomizer() As Random
            Get
                Return _Randomizer
            End Get
        End Property

    End Class

End Namespace
