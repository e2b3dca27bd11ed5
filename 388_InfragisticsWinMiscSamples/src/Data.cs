using System;
using System.Collections.Generic;
using System.Drawing;
using System.ComponentModel;
using System.Resources;

using Infragistics.Win.Misc.Samples.Properties;
using System.IO;

namespace Infragistics.Win.Misc.Samples
{
    using Resources = Infragistics.Win.Misc.Samples.Properties.Resources;
    #region enum: Gender

    /// <summary>
    /// Specifies the gender of a <see cref="Person"/>.
    /// </summary>
    /// <remarks>
    /// <p class="body">
    /// This type is used by the <see cref="Person.Gender"/> property.
    /// </p>
    /// </remarks>
    /// <seealso cref="Person.Gender"/>
    public enum Gender
    {
        /// <summary>
        /// Indicates the <see cref="Person"/> is male.
        /// </summary>
        Male,

        /// <summary>
        /// Indicates the <see cref="Person"/> is female.
        /// </summary>
        Female,
    }

    #endregion // Gender

    #region class: Person

    /// <summary>
    /// Represents a person.
    /// </summary>
    /// <remarks>
    /// <p class="body">
    /// Actual usage of this sample model will treat this class as a base class for <see cref="Doctor"/> and <see cref="Patient"/>.
    /// </p>
    /// </remarks>
    /// <seealso cref="Doctor"/>
    /// <seealso cref="Patient"/>
    public class Person
    {
        #region Member Vars

        private Title       _title;
        private Gender      _gender;
        private string      _firstName      = string.Empty;
        private string      _lastName       = string.Empty;
        private string      _middleInitial  = string.Empty;

        #endregion // Member Vars

        #region CTOR

        /// <summary>
        /// Creates a new instance of the Person class.
        /// </summary>
        /// <param name="title">The title of the Person.</param>
        /// <param name="name">The name of the Person. This parameter should be passed in a "First Middle|Middle. Lastname" format.</param>
        /// <param name="gender">The gender of the Person.</param>
        /// <remarks>
        /// <p class="body">
        /// If the specified <i>name</i> parameter is not passed in the correct format then an exception is thrown.
        /// </p>
        /// </remarks>
        /// <exception cref="NotSupportedException" />
        public Person(Title title, string name, Gender gender)
        {
            // Break up the name we are passed
            string[] parts = name.Split(" ".ToCharArray(), StringSplitOptions.RemoveEmptyEntries);

            // Exactly three space-separated tokens are required, as in "Silvana L. Carter". Runs
            // of spaces collapse because empty entries are dropped. A two-word or four-word name
            // throws NotSupportedException, and a null name fails in Split before this check.
            if (3 == parts.Length)
            {
                _firstName = parts[0];
                // Periods are stripped, so "L." is stored as "L". ToString and FullName add the
                // period back after the initial.
                _middleInitial = parts[1].Replace(".", string.Empty);
                _lastName = parts[2];

                _title = title;
                _gender = gender;
            }
            else
            {
                // Otherwise, not supported
                throw new NotSupportedException();
            }
        }

        #endregion // CTOR

        #region Properties

        /// <summary>
        /// Returns the first name.
        /// </summary>
        public string FirstName
        {
            get { return _firstName; }
        }

        /// <summary>
        /// Returns the middle initial.
        /// </summary>
        /// <remarks>
        /// <p class="note"><b>Note:</b> This middle initial returned in this property does NOT include the name suffix.</p>
        /// </remarks>
        public string MiddleInitial
        {
            get { return _middleInitial; }
        }

        /// <summary>
        /// Returns the last name.
        /// </summary>
        public string LastName
        {
            get { return _lastName; }
        }

        /// <summary>
        /// Returns the title.
        /// </summary>
        public Title Title
        {
            get { return _title; }
        }

        /// <summary>
        /// Returns the gender of this Person.
        /// </summary>
        public Gender Gender
        {
            get { return _gender; }
        }

        /// <summary>
        /// Returns the full name of this person.
        /// </summary>
        public string FullName
        {
            get { return this.ToString(); }
        }

        /// <summary>
        /// Returns the formal name of the person. This is the title and last name.
        /// </summary>
        public string FormalName
        {
            // The title, a period, then the last name, e.g. "{title}. Carter". First name and
            // initial are left out.
            get { return string.Format("{0}. {1}", Title, LastName); }
        }

        #endregion // Properties

        /// <summary>
        /// Returns the title and the full name as a string.
        /// </summary>
        /// <returns>A string of the format "title. firstname middleinitial. lastname".</returns>
        public override string ToString()
        {
            // Also backs FullName and the patient text shown on each scheduled appointment. The
            // period after the middle initial comes from this format, because the constructor
            // removes it from the stored value.
            return string.Format("{0}. {1} {2}. {3}", Title, FirstName, MiddleInitial, LastName);
        }
    }

    #endregion // Person

    #region class: Doctor

    /// <summary>
    /// Represents a doctor who has a medical specialty (i.e. General, Cardiology, etc.)
    /// </summary>
    public class Doctor : Person
    {
        #region Member Vars

        private MedicalData                     _medicalData;
        private List<MedicalAppointment>        _medicalAppointments;

        private string                          _specialty      = string.Empty;
        private string                          _hospital       = string.Empty;

        private Guid                            _guid       = Guid.Empty;

        #endregion // Member Vars

        #region Constants

        /// <summary>
        /// The start of the daily doctor work day.
        /// </summary>
        /// <remarks>
        /// The end of the work day is defined by the <see cref="WorkDayEnd"/> property.
        /// </remarks>
        public static readonly TimeSpan WorkDayStart = TimeSpan.FromHours( 8 );

        /// <summary>
        /// The end of the daily doctor work day.
        /// </summary>
        /// <remarks>
        /// The start of the work day is defined by the <see cref="WorkDayStart"/> property.
        /// </remarks>
        public static readonly TimeSpan WorkDayEnd = TimeSpan.FromHours( 16 );

        #region Doctor Specialties

        /// <summary>
        /// Specialty string value for <i>General</i>.
        /// </summary>
        public static readonly string Specialty_General                = Resources.Doctor_Specialty_General;

        /// <summary>
        /// Specialty string value for <i>Cardiology</i>.
        /// </summary>
        public static readonly string Specialty_Cardiology             = Resources.Doctor_Specialty_Cardiology;

        /// <summary>
        /// Specialty string value for <i>Gastroenterology</i>.
        /// </summary>
        public static readonly string Specialty_Gastro                 = Resources.Doctor_Specialty_Gastroenterology;

        #endregion // Doctor Specialties

        #region Hospital Affiliations

        /// <summary>
        /// Hopsital affiliation string value for <i>New York Presbyterian</i>.
        /// </summary>
        public static readonly string Hospital_NYPresbyterian   = Resources.Hospital_NYPresbyterian;

        /// <summary>
        /// Hopsital affiliation string value for <i>John Hopkins</i>.
        /// </summary>
        public static readonly string Hospital_JohnsHopkins          = Resources.Hospital_JohnsHopkins;

        /// <summary>
        /// Hopsital affiliation string value for <i>UCLA</i>.
        /// </summary>
        public static readonly string Hospital_UCLA                  = Resources.Hospital_UCLA;

        #endregion // Hospital Affiliations

        #region SortComparer
        /// <summary>
        /// Orders appointments by Start only. Two appointments with the same start compare as
        /// equal.
        /// </summary>
        private class SortComparer : IComparer<MedicalAppointment>
        {
            #region IComparer<..> Members

            int IComparer<MedicalAppointment>.Compare(MedicalAppointment x, MedicalAppointment y)
            {
                // A null on either side compares as equal to anything, so nulls get no fixed
                // position in a sort.
                if ( x == null || y == null )
                    return 0;

                return x.Start.CompareTo( y.Start );
            }

            #endregion
        }
        #endregion // SortComparer

        #endregion // Constants

        #region CTOR

        /// <summary>
        /// Creates a new instance of the Doctor class.
        /// </summary>
        /// <param name="data">The <see cref="MedicalData"/> to which the doctor belongs.</param>
        /// <param name="name">The name of the doctor. This parameter should be passed in a "First Middle|Middle. Lastname" format.</param>
        /// <param name="specialty">The specialty of the doctor.</param>
        /// <param name="hospital">The hospital affiliation of the doctor.</param>
        /// <param name="gender">The gender of the doctor.</param>
        /// <seealso cref="Specialty_General"/>
        /// <remarks>
        /// <p class="body">
        /// If the specified <i>name</i> parameter is not passed in the correct format then an exception is thrown.
        /// </p>
        /// </remarks>
        /// <exception cref="NotSupportedException" />
        public Doctor( MedicalData data, string name, string specialty, string hospital, Gender gender ) : base( Title.Dr, name, gender )
        {
            _medicalData = data;
            _specialty = specialty;
            _hospital = hospital;
        }

        #endregion // CTOR

        #region Methods

        /// <summary>
        /// Books the patient in the doctor's next free slot and adds the same appointment to the
        /// shared list and to this doctor's own list. Returns false and adds nothing when the slot
        /// would run past WorkDayEnd.
        /// </summary>
        public bool MakeAppointment(ref BindingList<MedicalAppointment> appointments, Patient patient, DateTime currentDate, TimeSpan duration)
        {
            // A doctor that was reset, or never booked, starts a fresh list here.
            if (_medicalAppointments == null)
            {
                _medicalAppointments = new List<MedicalAppointment>();
            }

            // The next slot starts where this doctor's last appointment ends. With no appointments
            // yet it starts at currentDate + WorkDayStart, e.g. 08:00. Slots are packed back to
            // back: 08:00, 08:30, 09:00 and so on.
            DateTime time = (_medicalAppointments != null && _medicalAppointments.Count > 0) ? _medicalAppointments[_medicalAppointments.Count - 1].End : currentDate.Add(WorkDayStart);

            // The end is checked against WorkDayEnd on the same calendar day as the slot's start.
            // 15:30 + 30 min = 16:00 fits. 16:00 + 30 min = 16:30 does not. This allows at most 16
            // thirty-minute appointments per doctor per day.
            bool result = (time.Add(duration) <= time.Date.Add(WorkDayEnd));
            if (result)
            {
                MedicalAppointment appt = new MedicalAppointment(this, patient, time, duration);
                // Both lists receive the same object. Appending in start order is what keeps this
                // doctor's list chronological, because nothing sorts it.
                appointments.Add(appt);
                _medicalAppointments.Add(appt);
            }

            return result;
        }

        #endregion // Methods

        #region Properties

        #region Public

        /// <summary>
        /// Returns the list of medical appointments for this doctor, in chronological order.
        /// </summary>
        public List<MedicalAppointment> MedicalAppointments
        {
            // Returns the live list, not a copy. It stays empty until
            // MedicalData.MedicalAppointments has been read for the current date, because only
            // that generation step books appointments.
            get
            {
                if (_medicalAppointments == null)
                {
                    _medicalAppointments = new List<MedicalAppointment>();
                }

                return _medicalAppointments;
            }
        }

        /// <summary>
        /// Resets the medical appointments of this doctor.
        /// </summary>
        public void ResetMedicalAppointments()
        {
            // After a reset, the next MakeAppointment starts again at WorkDayStart on the date it
            // is given, instead of after the previous last appointment.
            _medicalAppointments = null;
        }

        /// <summary>
        /// Returns the doctor image.
        /// </summary>
        /// <returns>An <see cref="Image"/> of the doctor or a default silhouette based on the Doctors's <see cref="Gender"/>.</returns>
        public Image Image
        {
            get
            {
                // The silhouettes are owned and cached by the MedicalData, so every doctor of the
                // same gender returns the same Image instance.
                switch (this.Gender)
                {
                    case Gender.Male: return _medicalData.MaleSilhouette;
                    case Gender.Female: return _medicalData.FemaleSilhouette;
                    default: return null;
                }
            }
        }

        /// <summary>
        /// Returns the Doctor's specialty, for example, Cardiology.
        /// </summary>
        public string Specialty
        {
            get { return _specialty; }
        }

        /// <summary>
        /// Returns the Doctor's hopspital affiliation, for example, NY Presbyterian.
        /// </summary>
        public string HospitalAffiliation
        {
            get { return _hospital; }
        }

        /// <summary>
        /// Returns the unique key for this doctor.
        /// </summary>
        /// <returns>A unique string value that is literal GUID</returns>
        public string Key
        {
            get
            {
                // The GUID is created on first read and kept afterwards. The key is stable for
                // this object's lifetime but differs from run to run.
                if (_guid == Guid.Empty)
                    _guid = Guid.NewGuid();

                return _guid.ToString();
            }
        }

        /// <summary>
        /// Returns the <see cref="MedicalData"/> to which this Doctors object belongs.
        /// </summary>
        public MedicalData Data
        {
            get { return _medicalData; }
        }
        #endregion // Public

        #endregion // Properties
    }

    #endregion // Doctor

    #region class: Patient

    /// <summary>
    /// Represents an individual in need of a <see cref="MedicalAppointment"/>.
    /// </summary>
    /// <seealso cref="MedicalAppointment"/>
    public class Patient : Person
    {
        #region Member Vars

        private string      _address    = string.Empty;
        private string      _city       = string.Empty;
        private string      _state      = string.Empty;
        private string      _zip        = string.Empty;
        private DateTime    _dateOfBirth = DateTime.MinValue;

        #endregion // Member Vars

        #region CTOR

        /// <summary>
        /// Creates a new instance of the Patient class.
        /// </summary>
        /// <param name="title">The title of the Patient.</param>
        /// <param name="name">The name of the Patient. This parameter should be passed in a "First Middle|Middle. Lastname" format.</param>
        /// <param name="address">The address of the Patient.</param>
        /// <param name="city">The city of the Patient.</param>
        /// <param name="state">The state of the Patient.</param>
        /// <param name="zip">The zip of the Patient.</param>
        /// <param name="dateOfBirth">The date of birth of the Patient.</param>
        /// <param name="gender">The gender of the Patient.</param>
        /// <remarks>
        /// <p class="body">
        /// If the specified <i>name</i> parameter is not passed in the correct format then an exception is thrown.
        /// </p>
        /// </remarks>
        /// <exception cref="NotSupportedException" />
        public Patient(Title title, string name, string address, string city, string state, string zip, 
                        DateTime dateOfBirth, Gender gender) : base(title, name, gender)
        {
            _address = address;
            _city = city;
            _state = state;
            _zip = zip;
            _dateOfBirth = dateOfBirth;
        }

        #endregion // CTOR

        #region Properties

        /// <summary>
        /// Returns the address of the patient.
        /// </summary>
        public string Address
        {
            get { return _address; }
        }

        /// <summary>
        /// Returns the city in which the patient lives.
        /// </summary>
        public string City
        {
            get { return _city; }
        }

        /// <summary>
        /// Returns the state in which the patient lives.
        /// </summary>
        public string State
        {
            get { return _state; }
        }

        /// <summary>
        /// Returns the postal code of the patient's residence.
        /// </summary>
        public string Zip
        {
            get { return _zip; }
        }

        /// <summary>
        /// Returns the date of birth for the patient.
        /// </summary>
        public DateTime DateOfBirth
        {
            get { return _dateOfBirth; }
        }
        #endregion // Properties
    }

    #endregion // Patient

    #region class: MedicalAppointment

    /// <summary>
    /// Represents an association between a <see cref="Doctor"/> and a <see cref="Patient"/>.
    /// </summary>
    /// <seealso cref="Doctor"/>
    /// <seealso cref="Patient"/>
    public class MedicalAppointment
    {
        #region Constants

        /// <summary>
        /// Convenience constant for a fifteen-minute appointment
        /// </summary>
        public static readonly TimeSpan FifteenMinutes = TimeSpan.FromMinutes(15);

        /// <summary>
        /// Convenience constant for a 30-minute appointment
        /// </summary>
        public static readonly TimeSpan ThirtyMinutes = TimeSpan.FromMinutes(30);

        /// <summary>
        /// Convenience constant for a 60-minute appointment
        /// </summary>
        public static readonly TimeSpan OneHour = TimeSpan.FromMinutes(60);

        #endregion // Constants

        #region Member Vars

        private Doctor      _doctor;
        private Patient     _patient;
        private DateTime    _start = DateTime.MinValue;
        private TimeSpan    _duration = MedicalAppointment.ThirtyMinutes;

        #endregion // Member Vars

        #region CTOR

        /// <summary>
        /// Creates a new instance of the MedicalAppointment class.
        /// </summary>
        /// <param name="doctor">The <see cref="Doctor"/> for this appointment.</param>
        /// <param name="patient">The <see cref="Patient"/> for this appointment.</param>
        /// <param name="start">The date and time the appointment starts.</param>
        /// <param name="duration">The length of the appointment.</param>
        /// <seealso cref="Doctor.MakeAppointment"/>
        public MedicalAppointment(Doctor doctor, Patient patient, DateTime start, TimeSpan duration)
        {
            _doctor = doctor;
            _patient = patient;
            _start = start;
            _duration = duration;
        }

        #endregion // CTOR

        #region Properties

        /// <summary>
        /// Returns the <see cref="Doctor"/> for this medical appointment.
        /// </summary>
        public Doctor Doctor
        {
            get { return _doctor; }
        }

        /// <summary>
        /// Returns the <see cref="Patient"/> for this medical appointment.
        /// </summary>
        public Patient Patient
        {
            get { return _patient; }
        }

        /// <summary>
        /// returns the starting <see cref="DateTime"/> for this appointment.
        /// </summary>
        public DateTime Start
        {
            get { return _start; }
        }

        /// <summary>
        /// returns the ending <see cref="DateTime"/> for this appointment.
        /// </summary>
        public DateTime End
        {
            // Derived from start plus duration, e.g. 08:00 + 30 min = 08:30. The next appointment
            // for the same doctor starts at this value.
            get { return _start.Add(_duration); }
        }

        /// <summary>
        /// Returns the name of the patient.
        /// </summary>
        public string PatientName
        {
            get { return this.Patient.FullName; }
        }

        /// <summary>
        /// Returns the doctor's key.
        /// </summary>
        public string DoctorKey
        {
            // Reading this creates the doctor's GUID if it has not been read before.
            get { return this.Doctor.Key; }
        }
        #endregion // Properties

        #region Methods

        /// <summary>
        /// Returns a string value that represents the medical appointment.
        /// </summary>
        /// <returns>A string value that represents this instance of <see cref="MedicalAppointment"/>.</returns>
        public override string ToString()
        {
            return string.Format("Patient '{0}' with '{1}' on {2} @{3}", 
            this.Patient, this.Doctor, Start.ToShortDateString(), Start.ToShortTimeString());
        }

        #endregion // Methods
    }

    #endregion // MedicalAppointment

    #region class: MedicalData

    /// <summary>
    /// Represents a collection of medical and patient-related information.
    /// </summary>
    /// <seealso cref="Doctor"/>
    /// <seealso cref="Patient"/>
    /// <seealso cref="MedicalAppointment"/>
    public class MedicalData
    {
        #region Member Vars

        private BindingList<Doctor>                 _doctors;
        private BindingList<Patient>                _patients;
        private BindingList<MedicalAppointment>     _medicalAppointments;

        private Image                   imagePicMale;
        private Image                   imagePicFemale;

        private DateTime                _currentDate = DateTime.Today;
        #endregion // Member Vars

        /// <summary>
        /// All collections and images are built lazily on first access to their properties.
        /// </summary>
        public MedicalData()
        {
        }

        #region Methods

        #region Priate Methods

        // Makes an appointment for each patient with a randomly picked doctor.
        private void GenerateMedicalAppointments(DateTime date, ref BindingList<MedicalAppointment> medicalAppointments)
        {
            // copy the patients into a generic list so that we don't have to alter the original (we will remove them from
            // the array below
            List<Patient> patients = new List<Patient>(this.Patients);

            // get the doctors list
            BindingList<Doctor> doctors = this.Doctors;

            // setup the random variable
            Random rand = new Random(0);
            // Seed 0 makes the sequence, and so the doctor assigned to each patient, the same on
            // every run and for every date. This first draw is discarded, which shifts every later
            // pick by one position in that sequence.
            rand.Next(doctors.Count - 1);

            // continue until all patients have appointments
            while (patients.Count > 0)
            {
                // get the first patient in the list
                Patient p = patients[0];

                // pick a random next dotor
                int doctorIndex = rand.Next(doctors.Count);

                // Patients are handled in list order, and each gets at most one appointment. The
                // result of MakeAppointment is ignored, so a patient whose chosen doctor has no
                // slot left before WorkDayEnd is skipped without an appointment.
                Doctor doc = this.Doctors[doctorIndex];

                // use a thirty-minute duration
                TimeSpan duration = MedicalAppointment.ThirtyMinutes;
                
                // add an appointment for the current patient to the next doctor
                doc.MakeAppointment(ref medicalAppointments, p, date, duration);

                // remove the processed patient
                patients.Remove(p);
            }

        }
        #endregion // Priate Methods

        #region Public Methods

        #endregion // Public Methods

        #endregion // Methods

        #region Properties

        #region Public

        /// <summary>
        /// Returns the collection of <see cref="Doctor"/> objects.
        /// </summary>
        /// <remarks>
        /// <p class="body">
        /// To add a doctor, create a new <see cref="Doctor"/> object and call the <see cref="BindingList{T}.Add"/> method.
        /// </p>
        /// </remarks>
        public BindingList<Doctor> Doctors
        {
            // Built once with four doctors. Each doctor keeps a reference to this MedicalData for
            // its silhouette image and the current date.
            get
            {
                if (_doctors == null)
                {
                    _doctors = new BindingList<Doctor>();
                    _doctors.Add(
                        new Doctor(
                            this, "Silvana L. Carter", Doctor.Specialty_General, Doctor.Hospital_JohnsHopkins, Gender.Female));

                    _doctors.Add(
                        new Doctor(
                            this, "Ian J. Cornett", Doctor.Specialty_General, Doctor.Hospital_NYPresbyterian, Gender.Male));

                    _doctors.Add(
                        new Doctor(
                            this, "Lucille M. Boutwell", Doctor.Specialty_Cardiology, Doctor.Hospital_UCLA, Gender.Female));

                    _doctors.Add(
                        new Doctor(
                            this, "John A. Stoner", Doctor.Specialty_Gastro, Doctor.Hospital_NYPresbyterian, Gender.Male));
                }

                return _doctors;
            }
        }

        /// <summary>
        /// Returns the collection of <see cref="Patient"/> objects.
        /// </summary>
        /// <remarks>
        /// <p class="body">
        /// To add a patient, create a new <see cref="Patient"/> object and call the <see cref="BindingList{T}.Add"/> method.
        /// </p>
        /// </remarks>
        /// <seealso cref="MedicalAppointments"/>
        public BindingList<Patient> Patients
        {
            // Built once with 24 patients. Every name must have exactly three tokens, or the
            // Person constructor throws while this list is being filled.
            get
            {
                if (_patients == null)
                {
                    _patients = new BindingList<Patient>();
                    _patients.Add(new Patient(
                        Title.Mr, "Roger A. Jessen", "4042 Cottonwood Lane", "Grand Rapids", "MI", "49503", new DateTime(1963, 10, 15), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "Casey L. Greer", "2750 Black Oak Hollow Road", "Sunnyvale", "CA", "94086", new DateTime(1964, 3, 1), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "William C. Nichols", "1834 Ferrell Street", "Duluth", "MN", "55802", new DateTime(1946, 11, 22), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "Anthony B. Groves", "573 Pike Street", "San Diego", "CA", "92123", new DateTime(1948, 11, 1), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "David S. Penton", "3126 Garrett Street", "Three Rivers", "MI", "49093", new DateTime(1971, 8, 15), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "Gerald G. Abney", "2958 Anmoore Road", "Staten Island", "NY", "10301", new DateTime(1943, 2, 10), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "Eric C. Krueger", "2232 Arron Smith Drive", "Mililani", "HI", "96789", new DateTime(1943, 2, 10), Gender.Male));



                    // Add the females
                    _patients.Add(new Patient(
                        Title.Ms, "Cynthia R. Plummer", "4433 Andell Road", "Worthington", "OH", "43085", new DateTime(1963, 7, 1), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Mrs, "Amy T. Garrison", "2333 Daffodil Lane", "Herndon", "VA", "22070", new DateTime(1966, 12, 1), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Ms, "Theresa A. Todd", "2812 Anthony Avenue", "Roscoe", "TX", "79545", new DateTime(1969, 3, 13), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Miss, "Sandra R. Garcia", "212 Wetzel Lane", "Grand Rapids", "MI", "49508", new DateTime(1985, 1, 26), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Mrs, "Gail R. Guzman", "4960 Bryan Avenue", "Minneapolis", "MN", "55415", new DateTime(1953, 1, 11), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Ms, "Holly M. Call", "229 Ethels Lane", "La Belle", "FL", "33935", new DateTime(1974, 6, 23), Gender.Female));



                    // Add some random folks
                    _patients.Add(new Patient(
                        Title.Mr, "Christopher D. Armstrong", "2855 Geneva Street", "New York", "NY", "10013", new DateTime(1951, 7, 1), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Ms, "Flora D. Poole", "1308 Harley Brook Lane", "State College", "PA", "16801", new DateTime(1940, 1, 2), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Mr, "Robert M. Tyler", "3714 Leo Street", "Denver", "CO", "80202", new DateTime(1977, 1, 24), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "Antonio M. Wheatley", "3517 Woodrow Way", "Oakhurst", "TX", "77359", new DateTime(1960, 11, 29), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mr, "Brian E. Hill", "2351 James Martin Circle", "Columbus", "OH", "43201", new DateTime(1965, 8, 4), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Mrs, "Irene R. Lathrop", "513 Steele Street", "Elk Grove Village", "IL", "60007", new DateTime(1943, 12, 12), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Mr, "Jeremy J. Shaw", "1257 Wilson Avenue", "Plano", "TX", "75023", DateTime.MinValue, Gender.Male));

                    _patients.Add(new Patient(
                        Title.Ms, "Sarah M. Garcia", "4584 Derek Drive", "Cuyahoga Falls", "OH", "22441", new DateTime(1968, 5, 3), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Mr, "James C. Guerrero", "4177 Hart Country Lane", "Columbus", "GA", "31901", new DateTime(1972, 2, 10), Gender.Male));

                    _patients.Add(new Patient(
                        Title.Miss, "Melissa R. Stephens", "905 Farnum Road", "New York", "NY", "10036", new DateTime(1980, 5, 21), Gender.Female));

                    _patients.Add(new Patient(
                        Title.Ms, "Lauren B. Kennedy", "3637 Watson Lane", "Charlotte", "NC", "28202", new DateTime(1951, 6, 15), Gender.Female));
                }

                return _patients;
            }
        }

        /// <summary>
        /// Returns the collection of medical appointments.
        /// </summary>
        /// <remarks>
        /// <p class="body">
        /// To add medical appointments, use the <see cref="Doctor.MakeAppointment"/> method.
        /// </p>
        /// </remarks>
        public BindingList<MedicalAppointment> MedicalAppointments
        {
            // The first read books one day of appointments for _currentDate and also fills each
            // doctor's own list. It therefore has to happen before any doctor's
            // MedicalAppointments is expected to hold data.
            get
            {
                if (_medicalAppointments == null)
                {
                    _medicalAppointments = new BindingList<MedicalAppointment>();
                    // Generation adds into this BindingList through Add, so listeners see one item
                    // added per booked appointment.
                    GenerateMedicalAppointments(_currentDate, ref _medicalAppointments);
                }
                return _medicalAppointments;
            }
        }

        /// <summary>
        /// Returns the generic male image.
        /// </summary>
        public Image MaleSilhouette
        {
            get
            {
                if (this.imagePicMale == null)
                {
                    // The name is resolved relative to frmMain's namespace. If no such resource is
                    // embedded, the stream is null and loading the image fails.
                    using (System.IO.Stream defaultPerson = typeof(frmMain).Module.Assembly.GetManifestResourceStream(typeof(frmMain), "sil-male.png"))
                    using (Image loaded = Image.FromStream(defaultPerson))
                        this.imagePicMale = new Bitmap(loaded);
                }
                return this.imagePicMale;
            }
        }

        /// <summary>
        /// Returns the generic female image.
        /// </summary>
        public Image FemaleSilhouette
        {
            get
            {
                if (this.imagePicFemale == null)
                {
                    using (System.IO.Stream defaultPerson = typeof(frmMain).Module.Assembly.GetManifestResourceStream(typeof(frmMain), "sil-female.png"))
                    using (Image loaded = Image.FromStream(defaultPerson))
                        this.imagePicFemale = new Bitmap(loaded);
                }
                return this.imagePicFemale;
            }
        }

        /// <summary>
        /// Gets/sets the current date. 
        /// </summary>
        /// <remarks>
        /// <p class="body">
        /// {currentDate.Date added to Doctor.WorkDayStart to generate first appointment}
        /// </p>
        /// </remarks>
        public DateTime CurrentDate
        {
            get { return this._currentDate; }
            // Changing the date discards every appointment and regenerates them at once for the
            // new date. Controls already showing the old appointments keep them until they reload
            // from the doctors' lists.
            set 
            {
                // Setting the same date does nothing, so existing appointment objects are kept.
                if (value != this._currentDate)
                {
                    this._currentDate = value;

                    // reset the data when the date changes
                    this._medicalAppointments = null;

                    // Doctors must be reset before regenerating. Otherwise MakeAppointment would
                    // continue after each doctor's last appointment from the previous date instead
                    // of starting at WorkDayStart on the new one. If the doctors were never
                    // created, the Doctors getter builds them later with empty lists.
                    if (this._doctors != null )
                    {
                        foreach (Doctor doc in this._doctors)
                            doc.ResetMedicalAppointments();
                    }

                    // call the medical appointments property which will lazily 
                    // regenerate the data
                    int count = this.MedicalAppointments.Count;
                }
            }
        }
        #endregion // Public

        #endregion // Properties

        /// <summary>
        /// Called when disposing to release the silhouette images.
        /// </summary>
        public void Dispose()
        {
            // Fields are set to null so that a later read of MaleSilhouette or FemaleSilhouette
            // loads a new image from the resources instead of returning a disposed one.
            if (this.imagePicMale != null)
            {
                this.imagePicMale.Dispose();
                this.imagePicMale = null;
            }
            if (this.imagePicFemale != null)
            {
                this.imagePicFemale.Dispose();
                this.imagePicFemale = null;
            }
        }
    }
    #endregion // MedicalData
}
