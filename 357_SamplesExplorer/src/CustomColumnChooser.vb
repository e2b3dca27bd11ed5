Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
''' <summary>
''' A column chooser window of the sample's own (used instead of the grid's built-in one): a
''' column chooser control fills it; Grid and CurrentBand are handed to that control.
''' </summary>
Public Class CustomColumnChooser
    Inherits Form

    Private ReadOnly m_chooser As New UltraGridColumnChooser

    Public Sub New()
        Me.Text = "Column Chooser"
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Size = New Size(200, 300)
        m_chooser.Dock = DockStyle.Fill
        Me.Controls.Add(m_chooser)
    End Sub

    Public ReadOnly Property ColumnChooserControl() As UltraGridColumnChooser
        Get
            Return m_chooser
        End Get
    End Property

    ''' <summary>The grid whose columns the chooser lists.</summary>
    Public Property Grid() As UltraGrid
        Get
            Return m_chooser.SourceGrid
        End Get
        Set(ByVal value As UltraGrid)
            m_chooser.SourceGrid = value
        End Set
    End Property

    ''' <summary>The band whose columns the chooser lists.</summary>
    Public Property CurrentBand() As UltraGridBand
        Get
            Return m_chooser.CurrentBand
        End Get
        Set(ByVal value As UltraGridBand)
            m_chooser.CurrentBand = value
        End Set
    End Property

End Class
End Namespace
