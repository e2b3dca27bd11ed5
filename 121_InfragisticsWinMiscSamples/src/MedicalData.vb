' Builds and caches sample data: a fixed set of doctors, a fixed set of patients and a generated
' list of medical appointments for the current date, each created lazily on first read. Generation
' walks the patients in order and pairs each with a doctor chosen by a fixed-seed random
' generator, handing the booking to that doctor. Changing CurrentDate discards the appointment
' list, resets each created doctor's appointments and regenerates the list at once. The male and
' female silhouette images are loaded from embedded resources on demand and released by Dispose.
Imports System.IO
Imports System.Reflection
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

Public Class MedicalData

#Region "Data Members"

	''' <summary>
	''' These three lists stay Nothing until their property is first read; BindingList raises change
	''' notifications that bound controls can follow.
	''' </summary>
	Private _doctors As BindingList(Of Doctor) = Nothing
	Private _patients As BindingList(Of Patient) = Nothing
	Private _medicalAppointments As BindingList(Of MedicalAppointment) = Nothing
	Private imagePicMale As Image = Nothing
	Private imagePicFemale As Image = Nothing

	''' <summary>
	''' Starts at today's date at midnight and decides which day the generated appointments use.
	''' </summary>
	Private _currentDate As Date = Date.Today
#End Region ' Data Members

#Region "Properties"
	Public ReadOnly Property Doctors() As BindingList(Of Doctor)
		Get
			If _doctors Is Nothing Then
				_doctors = New BindingList(Of Doctor)()

				' Each doctor is handed this MedicalData instance; the four are created once and
				' reused on every later read.
				_doctors.Add(New Doctor(Me, "Silvana L. Carter", Doctor.Specialty_General, _
					Doctor.Hospital_JohnsHopkins, Gender.Female))

				_doctors.Add(New Doctor(Me, "Ian J. Cornett", Doctor.Specialty_General, _
					Doctor.Hospital_NYPresbyterian, Gender.Male))

				_doctors.Add(New Doctor(Me, "Lucille M. Boutwell", Doctor.Specialty_Cardiology, _
					Doctor.Hospital_UCLA, Gender.Female))

				_doctors.Add(New Doctor(Me, "John A. Stoner", Doctor.Specialty_Gastro, _
					Doctor.Hospital_NYPresbyterian, Gender.Male))
			End If
			Return _doctors
		End Get

	End Property ' Doctors()

	Public ReadOnly Property Patients() As BindingList(Of Patient)
		Get
			' Built once on first read; later reads return the same list, so changes to it persist
			' for the life of this object.
			If _patients Is Nothing Then
				_patients = New BindingList(Of Patient)()

				_patients.Add(New Patient(Title.Mr, "Roger A. Jessen", "4042 Cottonwood Lane", _
					"Grand Rapids", "MI", "49503", New Date(1963, 10, 15), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "Casey L. Greer", "2750 Black Oak Hollow Road", "Sunnyvale", _
					"CA", "94086", New Date(1964, 3, 1), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "William C. Nichols", "1834 Ferrell Street", "Duluth", "MN", _
					"55802", New Date(1946, 11, 22), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "Anthony B. Groves", "573 Pike Street", "San Diego", "CA", _
					"92123", New Date(1948, 11, 1), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "David S. Penton", "3126 Garrett Street", "Three Rivers", _
					"MI", "49093", New Date(1971, 8, 15), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "Gerald G. Abney", "2958 Anmoore Road", "Staten Island", _
					"NY", "10301", New Date(1943, 2, 10), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "Eric C. Krueger", "2232 Arron Smith Drive", "Mililani", _
					"HI", "96789", New Date(1943, 2, 10), Gender.Male))

				_patients.Add(New Patient(Title.Ms, "Cynthia R. Plummer", "4433 Andell Road", "Worthington", _
					"OH", "43085", New Date(1963, 7, 1), Gender.Female))

				_patients.Add(New Patient(Title.Mrs, "Amy T. Garrison", "2333 Daffodil Lane", "Herndon", "VA", _
					"22070", New Date(1966, 12, 1), Gender.Female))

				_patients.Add(New Patient(Title.Ms, "Theresa A. Todd", "2812 Anthony Avenue", "Roscoe", "TX", _
					"79545", New Date(1969, 3, 13), Gender.Female))

				_patients.Add(New Patient(Title.Miss, "Sandra R. Garcia", "212 Wetzel Lane", "Grand Rapids", "MI", _
					"49508", New Date(1985, 1, 26), Gender.Female))

				_patients.Add(New Patient(Title.Mrs, "Gail R. Guzman", "4960 Bryan Avenue", "Minneapolis", "MN", _
					"55415", New Date(1953, 1, 11), Gender.Female))

				_patients.Add(New Patient(Title.Ms, "Holly M. Call", "229 Ethels Lane", "La Belle", "FL", "33935", New Date(1974, 6, 23), Gender.Female))

				_patients.Add(New Patient(Title.Mr, "Christopher D. Armstrong", "2855 Geneva Street", "New York", "NY", _
					"10013", New Date(1951, 7, 1), Gender.Male))

				_patients.Add(New Patient(Title.Ms, "Flora D. Poole", "1308 Harley Brook Lane", "State College", _
					"PA", "16801", New Date(1940, 1, 2), Gender.Female))

				_patients.Add(New Patient(Title.Mr, "Robert M. Tyler", "3714 Leo Street", "Denver", "CO", "80202", _
					New Date(1977, 1, 24), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "Antonio M. Wheatley", "3517 Woodrow Way", "Oakhurst", "TX", _
					"77359", New Date(1960, 11, 29), Gender.Male))

				_patients.Add(New Patient(Title.Mr, "Brian E. Hill", "2351 James Martin Circle", "Columbus", _
					"OH", "43201", New Date(1965, 8, 4), Gender.Male))

				_patients.Add(New Patient(Title.Mrs, "Irene R. Lathrop", "513 Steele Street", "Elk Grove Village", _
					"IL", "60007", New Date(1943, 12, 12), Gender.Female))

				_patients.Add(New Patient(Title.Mr, "Jeremy J. Shaw", "1257 Wilson Avenue", "Plano", "TX", _
					"75023", Nothing, Gender.Male))

				_patients.Add(New Patient(Title.Ms, "Sarah M. Garcia", "4584 Derek Drive", "Cuyahoga Falls", "OH", _
					"22441", New Date(1968, 5, 3), Gender.Female))

				_patients.Add(New Patient(Title.Mr, "James C. Guerrero", "4177 Hart Country Lane", "Columbus", "GA", _
					"31901", New Date(1972, 2, 10), Gender.Male))

				_patients.Add(New Patient(Title.Miss, "Melissa R. Stephens", "905 Farnum Road", "New York", "NY", "10036", New Date(1980, 5, 21), Gender.Female))

				_patients.Add(New Patient(Title.Ms, "Lauren B. Kennedy", "3637 Watson Lane", "Charlotte", "NC", _
					"28202", New Date(1951, 6, 15), Gender.Female))
			End If
			Return _patients
		End Get
	End Property ' Patients()

	Public ReadOnly Property MedicalAppointments() As BindingList(Of MedicalAppointment)
		Get
			If _medicalAppointments Is Nothing Then
				_medicalAppointments = New BindingList(Of MedicalAppointment)()
				' Filled immediately, so the first read already returns the full set of
				' appointments.
				GenerateMedicalAppointments(_currentDate, _medicalAppointments)
			End If
			Return _medicalAppointments
		End Get
	End Property ' MedicalAppointments()

	''' <summary>
	''' Requests one thirty-minute appointment per patient with a randomly picked doctor; the
	''' booking itself is left to Doctor.MakeAppointment, which is handed the list.
	''' </summary>
	Private Sub GenerateMedicalAppointments(_date As Date, ByRef appointmentList As BindingList(Of MedicalAppointment))


		Dim readonlyPatients As BindingList(Of Patient) = Patients
		' A copy, so removing patients as they are handled leaves the shared Patients list
		' untouched.
		Dim remainingPatients As List(Of Patient) = New List(Of Patient)(readonlyPatients)
		Dim readonlyDoctors As BindingList(Of Doctor) = Doctors

		' The fixed seed makes the doctor picks repeat identically on every run and on every
		' regeneration for a new date.
		Dim randomGenerator As Random = New Random(0)
		randomGenerator.[Next](readonlyDoctors.Count - 1)

		' Each pass takes the first remaining patient and removes it, so patients are handled in
		' list order and the loop ends after one pass per patient.
		Do While remainingPatients.Count > 0

			' make a random appointment
			Dim nextPatient As Patient = remainingPatients(0)
			' Next(Count) returns 0 to Count - 1, so with four doctors the index is 0, 1, 2 or 3.
			Dim doctorIndex As Integer = randomGenerator.[Next](readonlyDoctors.Count)
			Dim selectedDoctor As Doctor = Doctors(doctorIndex)
			_date.Date.Add(Doctor.WorkDayStart)
			selectedDoctor.MakeAppointment(appointmentList, nextPatient, _date, MedicalAppointment.ThirtyMinutes)
			remainingPatients.Remove(nextPatient)
		Loop

	End Sub

	Public ReadOnly Property MaleSilhouette() As Object
		Get
			If imagePicMale Is Nothing Then
				' The resource name is resolved relative to frmMain's namespace, so the image must
				' be embedded alongside that type.
				Using imageStream As Stream = GetType(frmMain).[Module].Assembly.GetManifestResourceStream(GetType(frmMain), _
					"sil-male.png")
					Using loaded As Image = Image.FromStream(imageStream)
						' Copying into a new Bitmap detaches the image from the stream, which
						' Image.FromStream otherwise needs kept open; the stream and the loaded
						' image can then both be disposed.
						imagePicMale = New Bitmap(loaded)
					End Using
				End Using
			End If
			Return imagePicMale
		End Get
	End Property

	Public ReadOnly Property FemaleSilhouette() As Object
		Get
			If imagePicFemale Is Nothing Then
				' Loaded the same way as the male image and cached after the first read.
				Using imageStream As Stream = GetType(frmMain).[Module].Assembly.GetManifestResourceStream(GetType(frmMain), "sil-female.png")
					Using loaded As Image = Image.FromStream(imageStream)
						imagePicFemale = New Bitmap(loaded)
					End Using
				End Using
			End If
			Return imagePicFemale
		End Get
	End Property


	Public Property CurrentDate() As Date
		Get
			Return _currentDate
		End Get
		Set
			' Assigning the same date does nothing, so the cached appointments survive.
			If value <> _currentDate Then
				_currentDate = value
				_medicalAppointments = Nothing
				' Doctors not yet created have no appointments to reset, so the lazy list is not
				' forced into existence here.
				If _doctors IsNot Nothing Then
					For Each doc As Doctor In _doctors
						doc.ResetMedicalAppointments()
					Next doc
				End If
				' Reading the property regenerates the appointment list for the new date straight
				' away instead of on its next read.
				Dim count As Integer = MedicalAppointments.Count
			End If
		End Set
	End Property


#End Region ' Properties

#Region "Methods"

	''' <summary>
	''' Releases the cached silhouettes and clears the fields, so a later read of either silhouette
	''' property loads it again.
	''' </summary>
	Public Sub Dispose()
		If imagePicMale IsNot Nothing Then
			imagePicMale.Dispose()
			imagePicMale = Nothing
		End If
		If imagePicFemale IsNot Nothing Then
			imagePicFemale.Dispose()
			imagePicFemale = Nothing
		End If
	End Sub ' Dispose ()

#End Region ' Methods

End Class
