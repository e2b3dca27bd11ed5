''' <summary>
''' Holds one booking of a patient with a doctor as a start time plus a duration, deriving the end
''' time and exposing the patient's name and the doctor's key for display or binding.
''' </summary>
Public Class MedicalAppointment

#Region "Constants"

	Public Shared ReadOnly FifteenMinutes As TimeSpan = TimeSpan.FromMinutes(15)
	Public Shared ReadOnly ThirtyMinutes As TimeSpan = TimeSpan.FromMinutes(30)
	Public Shared ReadOnly OneHour As TimeSpan = TimeSpan.FromMinutes(60)

#End Region ' Constants

#Region "Data Members"

	Private _doctor As Doctor = Nothing
	Private _patient As Patient = Nothing
	Private _start As Date = Date.MinValue
	''' <summary>
	''' The constructor overwrites all four fields, so these initial values never survive
	''' construction.
	''' </summary>
	Private _duration As TimeSpan = MedicalAppointment.ThirtyMinutes

#End Region ' Data Members

#Region "Ctor"

	Public Sub New(doctor As Doctor, patient As Patient, start As Date, duration As TimeSpan)
		_doctor = doctor
		_patient = patient
		_start = start
		_duration = duration

	End Sub

#End Region ' Ctor

#Region "Properties"
	Public ReadOnly Property Doctor() As Doctor
		Get
			Return _doctor
		End Get
	End Property ' Doctor()

	Public ReadOnly Property Patient() As Patient
		Get
			Return _patient
		End Get
	End Property ' Patient()

	Public ReadOnly Property Start() As Date
		Get
			Return _start
		End Get
	End Property ' Start()

	Public ReadOnly Property _End() As Date
		Get
			' The end is derived rather than stored, e.g. a 9:30 start with ThirtyMinutes ends at
			' 10:00.
			Return _start.Add(_duration)
		End Get
	End Property ' _End()

	Public ReadOnly Property PatientName() As String
		Get
			' Dereferences Patient, so it throws if the appointment was built with Nothing as the
			' patient.
			Return Patient.FullName
		End Get
	End Property ' PatientName()

	Public ReadOnly Property DoctorKey() As String
		Get
			Return Doctor.Key
		End Get
	End Property ' DoctorKey()


#End Region ' Properties

#Region "Methods"

	Public Overrides Function ToString() As String
		' Uses the Patient and Doctor ToString results plus the start in the current culture's
		' short date and time formats.
		Return String.Format("Patient '{0}' with '{1}' on {2} @{3}", Patient, Doctor, Start.ToShortDateString(), Start.ToShortTimeString())
	End Function ' ToString()

#End Region ' Methods

End Class
