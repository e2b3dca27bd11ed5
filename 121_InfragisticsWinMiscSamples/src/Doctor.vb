#Region " Imports "

Imports System.Collections.Generic
Imports System.ComponentModel

#End Region

''' <summary>
''' This class represents a Doctor entity
''' </summary>
Public Class Doctor
    Inherits Person

#Region " Nested Types "

#Region " SortComparer "

    ''' <summary>
    ''' Orders appointments by start time. If either side is Nothing they are treated as equal
    ''' rather than throwing.
    ''' </summary>
    Private Class SortComparer
        Implements IComparer(Of MedicalAppointment)

        Public Function Compare(ByVal x As MedicalAppointment, ByVal y As MedicalAppointment) As Integer Implements System.Collections.Generic.IComparer(Of MedicalAppointment).Compare
            If (x Is Nothing) Or (y Is Nothing) Then
                Return 0
            Else
                Return x.Start.CompareTo(y.Start)
            End If
        End Function

    End Class

#End Region

#End Region

#Region " Member Variables "

    Private _specialty As String = String.Empty
    Private _hospital As String = String.Empty
    Private _guid As Guid = Guid.Empty

#Region " Associations "

    ' Association to Data class is there to provide access to the default patient image.
    ' It also functions as a cache container for undefined doctor images.
    Private _medicalData As MedicalData = Nothing
    Private _medicalAppointments As List(Of MedicalAppointment) = Nothing ' association to MedicalAppointment class

#End Region ' Associations

#End Region 'Member Variables

#Region " Constants "

    Public Shared ReadOnly WorkDayStart As TimeSpan = TimeSpan.FromHours(8)
    Public Shared ReadOnly WorkDayEnd As TimeSpan = TimeSpan.FromHours(16)

#Region " Specialty and Hospital Constants "

    Public Shared ReadOnly Specialty_General As String = My.Resources.Doctor_Specialty_General
    Public Shared ReadOnly Specialty_Cardiology As Object = My.Resources.Doctor_Specialty_Cardiology
    Public Shared ReadOnly Specialty_Gastro As Object = My.Resources.Doctor_Specialty_Gastroenterology

    Public Shared ReadOnly Hospital_NYPresbyterian As Object = My.Resources.Hospital_NYPresbyterian
    Public Shared ReadOnly Hospital_JohnsHopkins As Object = My.Resources.Hospital_JohnsHopkins
    Public Shared ReadOnly Hospital_UCLA As Object = My.Resources.Hospital_UCLA

#End Region ' Specialty and Hospital Constants

#End Region ' Constants

#Region " Constructor "

    Public Sub New(ByVal data As MedicalData, ByVal name As String, ByVal specialty As String, ByVal hospital As String, ByVal gender As Gender)
        MyBase.New(Title.Dr, name, gender)
        Me._medicalData = data
        Me._specialty = specialty
        Me._hospital = hospital
    End Sub

#End Region ' Constructor

#Region " Methods / Functions "

    ''' <summary>
    ''' Attempts to schedule the patient's appointment with this doctor.
    ''' </summary>
    ''' <param name="appointments">Master list of appointments maintained by the MedicalData class.</param>
    ''' <param name="patient">Patient associated with the appointment.</param>
    ''' <param name="currentDate">Current date to use when scheduling appointments.</param>
    ''' <param name="duration">Duration for new the appointment.</param>
    ''' <returns>True if appointment is booked, False otherwise.</returns>
    ''' <remarks>
    ''' Appointments are booked on the end of the schedule from 8AM to 4PM 
    ''' for the current day if possible.
    ''' </remarks>
    Public Function MakeAppointment(ByVal appointments As BindingList(Of MedicalAppointment), ByVal patient As Patient, ByVal currentDate As DateTime, ByVal duration As TimeSpan) As Boolean
        ' The list starts out Nothing after ResetMedicalAppointments, so booking begins again
        ' from a fresh, empty schedule.
        If Me._medicalAppointments Is Nothing Then
            Me._medicalAppointments = New List(Of MedicalAppointment)
        End If

        ' Workday bounds are offsets from midnight, so adding them to the date gives 8 AM on
        ' that day.
        Dim startTime As DateTime = currentDate.Add(Doctor.WorkDayStart)

        ' Appointments are booked back-to-back. The next one starts where the last one added
        ' ends, which assumes the list is kept in booking order.
        If Me._medicalAppointments IsNot Nothing AndAlso _
                Me._medicalAppointments.Count > 0 Then
            startTime = Me._medicalAppointments(Me._medicalAppointments.Count - 1)._End
        End If

        ' The end limit is inclusive. For example, if the last appointment ends at 3:30 PM, a
        ' 30-minute booking ends at 4:00 PM and is made, but a 45-minute booking would end at
        ' 4:15 PM and is refused.
        Dim made As Boolean = startTime.Add(duration) <= startTime.Date.Add(Doctor.WorkDayEnd)

        ' A refused booking changes neither list and simply returns False.
        If made Then
            Dim ma As New MedicalAppointment(Me, patient, startTime, duration)
            ' The appointment goes into both the master list and this doctor's own list, so
            ' the two stay in step.
            appointments.Add(ma)
            Me._medicalAppointments.Add(ma)
        End If

        Return made
    End Function

    ''' <summary>
    ''' Resets the list of medical appointments
    ''' </summary>
    ''' <remarks>
    ''' This method is used to reset the list of medical appointments after the 
    ''' demo data is refreshed.
    ''' </remarks>
    ''' <seealso cref="MakeAppointment"/>
    Public Sub ResetMedicalAppointments()
        ' Setting the field to Nothing does not empty a list already handed out by
        ' MedicalAppointments. That list keeps its old items.
        Me._medicalAppointments = Nothing
    End Sub

#End Region ' Methods

#Region " Properties "

    Public ReadOnly Property MedicalAppointments() As List(Of MedicalAppointment)
        Get
            If Me._medicalAppointments Is Nothing Then
                Me._medicalAppointments = New List(Of MedicalAppointment)
            End If
            Return Me._medicalAppointments
        End Get
    End Property

    Public ReadOnly Property Specialty() As String
        Get
            Return Me._specialty
        End Get
    End Property

    Public ReadOnly Property HospitalAffiliation() As String
        Get
            Return Me._hospital
        End Get
    End Property

    ''' <summary>
    ''' The key is generated on first read and stays the same for this instance. A new instance
    ''' gets a different key.
    ''' </summary>
    Public ReadOnly Property Key() As String
        Get
            If Me._guid = Guid.Empty Then
                Me._guid = Guid.NewGuid()
            End If
            Return Me._guid.ToString()
        End Get
    End Property

    Public ReadOnly Property Data() As MedicalData
        Get
            Return Me._medicalData
        End Get
    End Property

    ''' <summary>
    ''' Only Male and Female have an image; any other gender returns Nothing. Data must be set
    ''' for those two cases.
    ''' </summary>
    Public ReadOnly Property Image() As System.Drawing.Image
        Get
            Select Case Me.Gender
                Case Gender.Male : Return Me.Data.MaleSilhouette
                Case Gender.Female : Return Me.Data.FemaleSilhouette
                Case Else : Return Nothing
            End Select
        End Get
    End Property

#End Region ' Properties

End Class
