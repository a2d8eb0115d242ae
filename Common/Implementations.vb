''' <summary>
''' Holds one Patient's values, the Allergy and Medication implementations that point at it,
''' and its Patient_More partner.
''' </summary>
Public NotInheritable Class PatientImplementation
    Implements Patient.DetailsClass.IImplementation

    ''' <summary>
    ''' Changed only by AddAllergy and RemoveAllergy, which AllergyImplementation.Patient calls.
    ''' ReadOnly keeps the same list object for the life of the patient, so a reference taken from
    ''' Allergies stays live.
    ''' </summary>
    Private ReadOnly _allergies As New Global.System.Collections.Generic.List(Of AllergyImplementation)()
    ''' <summary>
    ''' Same arrangement as _allergies, driven by MedicationImplementation.patient instead.
    ''' </summary>
    Private ReadOnly _medications As New Global.System.Collections.Generic.List(Of MedicationImplementation)()
    ''' <summary>
    ''' A single field rather than a list because the link is one-to-one. The Patient_More setter
    ''' and Patient_MoreImplementation.Patient keep this field and the partner's _patient pointing
    ''' at each other.
    ''' </summary>
    Private _patientMore As Patient_MoreImplementation

    ''' <summary>
    ''' A plain Integer, so a new instance reads 0 until set. No setter here copies it into the
    ''' related Allergy, Medication or Patient_More records.
    ''' </summary>
    Public Property patientno As Integer Implements Patient.DetailsClass.IImplementation.patientno
    Public Property surname As String Implements Patient.DetailsClass.IImplementation.surname
    Public Property givennames As String Implements Patient.DetailsClass.IImplementation.givennames
    Public Property firstname As String Implements Patient.DetailsClass.IImplementation.firstname
    Public Property middlename As String Implements Patient.DetailsClass.IImplementation.middlename
    Public Property salutation As String Implements Patient.DetailsClass.IImplementation.salutation
    Public Property prefname As String Implements Patient.DetailsClass.IImplementation.prefname
    Public Property street1 As String Implements Patient.DetailsClass.IImplementation.street1
    Public Property street2 As String Implements Patient.DetailsClass.IImplementation.street2
    Public Property suburb As String Implements Patient.DetailsClass.IImplementation.suburb
    ''' <summary>
    ''' Short? holds -32768 to 32767 or Nothing; the same range applies to the other Short?
    ''' postcodes and codes below.
    ''' </summary>
    Public Property postcode As Short? Implements Patient.DetailsClass.IImplementation.postcode
    Public Property mailingname As String Implements Patient.DetailsClass.IImplementation.mailingname
    Public Property mailingstreet1 As String Implements Patient.DetailsClass.IImplementation.mailingstreet1
    Public Property mailingstreet2 As String Implements Patient.DetailsClass.IImplementation.mailingstreet2
    Public Property mailingsuburb As String Implements Patient.DetailsClass.IImplementation.mailingsuburb
    Public Property mailingpostcode As Short? Implements Patient.DetailsClass.IImplementation.mailingpostcode
    Public Property phoneh As String Implements Patient.DetailsClass.IImplementation.phoneh
    Public Property phonew As String Implements Patient.DetailsClass.IImplementation.phonew
    Public Property phonem As String Implements Patient.DetailsClass.IImplementation.phonem
    Public Property phonef As String Implements Patient.DetailsClass.IImplementation.phonef
    Public Property email As String Implements Patient.DetailsClass.IImplementation.email
    Public Property sex As String Implements Patient.DetailsClass.IImplementation.sex
    Public Property dob As DateTime? Implements Patient.DetailsClass.IImplementation.dob
    Public Property death As DateTime? Implements Patient.DetailsClass.IImplementation.death
    Public Property medicareno As String Implements Patient.DetailsClass.IImplementation.medicareno
    Public Property medicareexp As DateTime? Implements Patient.DetailsClass.IImplementation.medicareexp
    Public Property subnum As Short? Implements Patient.DetailsClass.IImplementation.subnum
    Public Property dvano As String Implements Patient.DetailsClass.IImplementation.dvano
    Public Property dvaexp As DateTime? Implements Patient.DetailsClass.IImplementation.dvaexp
    Public Property dvacat As String Implements Patient.DetailsClass.IImplementation.dvacat
    Public Property hccpensno As String Implements Patient.DetailsClass.IImplementation.hccpensno
    Public Property hccpensexp As DateTime? Implements Patient.DetailsClass.IImplementation.hccpensexp
    Public Property ethnicityno As Integer? Implements Patient.DetailsClass.IImplementation.ethnicityno
    Public Property occupation As String Implements Patient.DetailsClass.IImplementation.occupation
    Public Property usualdoctoruserno As Integer? Implements Patient.DetailsClass.IImplementation.usualdoctoruserno
    Public Property doctorid As Integer? Implements Patient.DetailsClass.IImplementation.doctorid
    Public Property doctorno As Integer? Implements Patient.DetailsClass.IImplementation.doctorno
    Public Property healthfundno As Integer? Implements Patient.DetailsClass.IImplementation.healthfundno
    Public Property fundmember As String Implements Patient.DetailsClass.IImplementation.fundmember
    Public Property fundupi As String Implements Patient.DetailsClass.IImplementation.fundupi
    Public Property maritalstatus As String Implements Patient.DetailsClass.IImplementation.maritalstatus
    Public Property labourforcestatus As Short? Implements Patient.DetailsClass.IImplementation.labourforcestatus
    Public Property privacycontact As Short? Implements Patient.DetailsClass.IImplementation.privacycontact
    Public Property privacynotes As String Implements Patient.DetailsClass.IImplementation.privacynotes
    Public Property notes As String Implements Patient.DetailsClass.IImplementation.notes
    Public Property notes2 As String Implements Patient.DetailsClass.IImplementation.notes2
    Public Property notes3 As String Implements Patient.DetailsClass.IImplementation.notes3
    Public Property notes4 As String Implements Patient.DetailsClass.IImplementation.notes4
    Public Property notes5 As String Implements Patient.DetailsClass.IImplementation.notes5
    Public Property nextofkinrelationshipno As Integer? Implements Patient.DetailsClass.IImplementation.nextofkinrelationshipno
    Public Property nextofkin As String Implements Patient.DetailsClass.IImplementation.nextofkin
    Public Property nextofkinstreet1 As String Implements Patient.DetailsClass.IImplementation.nextofkinstreet1
    Public Property nextofkinstreet2 As String Implements Patient.DetailsClass.IImplementation.nextofkinstreet2
    Public Property nextofkinsuburb As String Implements Patient.DetailsClass.IImplementation.nextofkinsuburb
    Public Property nextofkinpostcode As Short? Implements Patient.DetailsClass.IImplementation.nextofkinpostcode
    Public Property nextofkinphone As String Implements Patient.DetailsClass.IImplementation.nextofkinphone
    Public Property employer As String Implements Patient.DetailsClass.IImplementation.employer
    Public Property employerstreet1 As String Implements Patient.DetailsClass.IImplementation.employerstreet1
    Public Property employerstreet2 As String Implements Patient.DetailsClass.IImplementation.employerstreet2
    Public Property employersuburb As String Implements Patient.DetailsClass.IImplementation.employersuburb
    Public Property employerpostcode As Short? Implements Patient.DetailsClass.IImplementation.employerpostcode
    Public Property employerphone As String Implements Patient.DetailsClass.IImplementation.employerphone
    Public Property employercontact As String Implements Patient.DetailsClass.IImplementation.employercontact
    ''' <summary>
    ''' The array is stored as given, so a caller that later changes its bytes changes what this
    ''' property returns.
    ''' </summary>
    Public Property photo As Byte() Implements Patient.DetailsClass.IImplementation.photo
    Public Property firstvisit As DateTime? Implements Patient.DetailsClass.IImplementation.firstvisit
    Public Property createdate As DateTime? Implements Patient.DetailsClass.IImplementation.createdate
    Public Property createdby As String Implements Patient.DetailsClass.IImplementation.createdby
    Public Property lastmodifieddate As DateTime? Implements Patient.DetailsClass.IImplementation.lastmodifieddate
    Public Property lastmodifiedby As String Implements Patient.DetailsClass.IImplementation.lastmodifiedby
    Public Property isActive As Boolean? Implements Patient.DetailsClass.IImplementation.isActive

    Public ReadOnly Property Allergies As Global.System.Collections.IEnumerable Implements Patient.DetailsClass.IImplementation.Allergies
        Get
            ' Returns the list itself as IEnumerable, not a copy. Changing any allergy's Patient
            ' while a caller enumerates this changes the List mid-enumeration, and the List
            ' enumerator throws InvalidOperationException on its next step.
            Return _allergies
        End Get
    End Property

    ''' <summary>
    ''' One side of the 1:1 link; Patient_MoreImplementation.Patient is the other. Each setter
    ''' updates the other side, and returns early once the value is already held.
    ''' </summary>
    Public Property Patient_More As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements Patient.DetailsClass.IImplementation.Patient_More
        Get
            Return _patientMore
        End Get
        Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
            ' DirectCast throws InvalidCastException for any other IEntityImplementation type.
            ' Nothing passes through and unlinks.
            Dim newMore As Patient_MoreImplementation = DirectCast(value, Patient_MoreImplementation)
            ' This early return ends the mutual calls: when the partner calls back with the value
            ' already stored, nothing more happens.
            If newMore Is _patientMore Then Return
            Dim oldMore As Patient_MoreImplementation = _patientMore
            ' The field is set before either partner is told, so the callback from newMore.Patient
            ' finds the value in place and returns at the check above. Example: with both sides
            ' empty, P.Patient_More = M stores M and calls M.Patient = P. That stores P and calls
            ' P.Patient_More = M, which returns at once.
            _patientMore = newMore
            ' Clears the old partner only if it still points here, so a partner already moved to
            ' another patient keeps that link. Example: P holds M1 and is given M2. M1.Patient is
            ' P, so it is set to Nothing. M1's setter then sees that P.Patient_More is M2, not M1,
            ' and leaves P alone.
            If oldMore IsNot Nothing AndAlso oldMore.Patient Is Me Then oldMore.Patient = Nothing
            ' Hands the link to the new partner. If that partner belonged to another patient,
            ' Patient_MoreImplementation.Patient unlinks that patient.
            If newMore IsNot Nothing Then newMore.Patient = Me
        End Set
    End Property

    Public ReadOnly Property Medications As Global.System.Collections.IEnumerable Implements Patient.DetailsClass.IImplementation.Medications
        Get
            ' Same live-list behaviour as Allergies, fed by MedicationImplementation.patient.
            Return _medications
        End Get
    End Property

    Friend Sub AddAllergy(ByVal item As AllergyImplementation)
        ' List.Add accepts duplicates and does not set the allergy's patient. The list stays in
        ' step with AllergyImplementation.Patient only when changes go through that setter, whose
        ' early return stops the same allergy being added twice.
        _allergies.Add(item)
    End Sub

    Friend Sub RemoveAllergy(ByVal item As AllergyImplementation)
        ' With no Equals override on AllergyImplementation, List.Remove matches by reference and
        ' drops only the first match. When the item is absent it returns False and changes
        ' nothing; the result is discarded.
        _allergies.Remove(item)
    End Sub

    Friend Sub AddMedication(ByVal item As MedicationImplementation)
        ' Mirrors AddAllergy for medications, so the list and the link agree only if changes go
        ' through MedicationImplementation.patient.
        _medications.Add(item)
    End Sub

    Friend Sub RemoveMedication(ByVal item As MedicationImplementation)
        ' Mirrors RemoveAllergy: first reference match only, and no effect when absent.
        _medications.Remove(item)
    End Sub
End Class

''' <summary>
''' Holds one Allergy's values. Setting Patient also moves it to the new patient's list.
''' </summary>
Public NotInheritable Class AllergyImplementation
    Implements Allergy.DetailsClass.IImplementation

    ''' <summary>
    ''' Backs Patient. The owning PatientImplementation lists this allergy while this field points
    ''' at it, as long as changes go through the setter below.
    ''' </summary>
    Private _patient As PatientImplementation

    Public Property allergyno As Integer Implements Allergy.DetailsClass.IImplementation.allergyno
    ''' <summary>
    ''' The Patient setter never touches this, so it can differ from the linked patient's patientno
    ''' unless set separately.
    ''' </summary>
    Public Property patientno As Integer Implements Allergy.DetailsClass.IImplementation.patientno
    Public Property datecreated As DateTime Implements Allergy.DetailsClass.IImplementation.datecreated

    Public Property Patient As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements Allergy.DetailsClass.IImplementation.Patient
        Get
            Return _patient
        End Get
        Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
            ' DirectCast throws InvalidCastException for any implementation that is not a
            ' PatientImplementation. Nothing clears the link.
            Dim newPatient As PatientImplementation = DirectCast(value, PatientImplementation)
            ' Stops the allergy from being removed and re-added when the patient is unchanged.
            If newPatient Is _patient Then Return
            ' The allergy is removed from the old list first, so it is never in two patients'
            ' lists. Example: a move from P1 to P2 removes it from P1's _allergies, stores P2,
            ' then adds it to P2's.
            If _patient IsNot Nothing Then _patient.RemoveAllergy(Me)
            _patient = newPatient
            ' No recursion guard is needed here because AddAllergy only touches the list and never
            ' calls back into this setter.
            If newPatient IsNot Nothing Then newPatient.AddAllergy(Me)
        End Set
    End Property
End Class

''' <summary>
''' Holds one Medication's values. Setting patient also moves it to the new patient's list.
''' </summary>
Public NotInheritable Class MedicationImplementation
    Implements Medication.DetailsClass.IImplementation

    ''' <summary>
    ''' Same role as AllergyImplementation._patient, tied to the patient's _medications list.
    ''' </summary>
    Private _patient As PatientImplementation

    Public Property MedicationNo As Integer Implements Medication.DetailsClass.IImplementation.MedicationNo
    Public Property UserNo As Integer? Implements Medication.DetailsClass.IImplementation.UserNo
    Public Property DoctorNo As Integer? Implements Medication.DetailsClass.IImplementation.DoctorNo
    ''' <summary>
    ''' A non-nullable DateTime, so an unset date reads as Default(DateTime) rather than Nothing.
    ''' </summary>
    Public Property PrescribedDate As DateTime Implements Medication.DetailsClass.IImplementation.PrescribedDate
    Public Property PrescriptionRequired As Boolean? Implements Medication.DetailsClass.IImplementation.PrescriptionRequired
    Public Property MedicationName As String Implements Medication.DetailsClass.IImplementation.MedicationName
    Public Property MedicationForm As String Implements Medication.DetailsClass.IImplementation.MedicationForm
    Public Property MedicationStrength As String Implements Medication.DetailsClass.IImplementation.MedicationStrength
    Public Property MedicationQuantity As String Implements Medication.DetailsClass.IImplementation.MedicationQuantity
    Public Property MedicationDosage As String Implements Medication.DetailsClass.IImplementation.MedicationDosage
    ''' <summary>
    ''' A plain Boolean defaulting to False. Unlike PrescriptionRequired, it has no third, unset
    ''' state.
    ''' </summary>
    Public Property Previous As Boolean Implements Medication.DetailsClass.IImplementation.Previous

    Public Property patient As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements Medication.DetailsClass.IImplementation.patient
        Get
            Return _patient
        End Get
        Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
            ' Same cast and Nothing handling as the allergy setter. The order remove, store, add
            ' is kept for the same reason.
            Dim newPatient As PatientImplementation = DirectCast(value, PatientImplementation)
            If newPatient Is _patient Then Return
            If _patient IsNot Nothing Then _patient.RemoveMedication(Me)
            _patient = newPatient
            If newPatient IsNot Nothing Then newPatient.AddMedication(Me)
        End Set
    End Property
End Class

''' <summary>
''' Holds one Patient_More's values. Patient is the other side of the 1:1 link with
''' PatientImplementation.Patient_More.
''' </summary>
Public NotInheritable Class Patient_MoreImplementation
    Implements Patient_More.DetailsClass.IImplementation

    ''' <summary>
    ''' The partner side of PatientImplementation._patientMore; the two setters keep them pointing
    ''' at each other.
    ''' </summary>
    Private _patient As PatientImplementation

    ''' <summary>
    ''' The Patient setter never writes this, so it matches the linked patient's patientno only if
    ''' it is set separately.
    ''' </summary>
    Public Property patientno As Integer Implements Patient_More.DetailsClass.IImplementation.patientno
    Public Property CautionNote As String Implements Patient_More.DetailsClass.IImplementation.CautionNote
    Public Property BloodType As String Implements Patient_More.DetailsClass.IImplementation.BloodType
    Public Property SmokingStatus As Boolean? Implements Patient_More.DetailsClass.IImplementation.SmokingStatus
    Public Property SmokingPerDay As Integer? Implements Patient_More.DetailsClass.IImplementation.SmokingPerDay
    Public Property SmokingNotes As String Implements Patient_More.DetailsClass.IImplementation.SmokingNotes
    Public Property DrinksAlcohol As Boolean? Implements Patient_More.DetailsClass.IImplementation.DrinksAlcohol
    Public Property DrinksPerWeek As Integer? Implements Patient_More.DetailsClass.IImplementation.DrinksPerWeek
    Public Property DrinksNote As String Implements Patient_More.DetailsClass.IImplementation.DrinksNote
    Public Property Lactating As Boolean? Implements Patient_More.DetailsClass.IImplementation.Lactating
    Public Property LastPAPDate As Date? Implements Patient_More.DetailsClass.IImplementation.LastPAPDate
    Public Property LastBloodSugarTestDate As Date? Implements Patient_More.DetailsClass.IImplementation.LastBloodSugarTestDate

    Public Property Patient As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements Patient_More.DetailsClass.IImplementation.Patient
        Get
            Return _patient
        End Get
        Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
            Dim newPatient As PatientImplementation = DirectCast(value, PatientImplementation)
            ' Stops the mutual calls with PatientImplementation.Patient_More once this side
            ' already holds the value.
            If newPatient Is _patient Then Return
            Dim oldPatient As PatientImplementation = _patient
            ' Stored before either patient is told, so callbacks from them hit the early return
            ' above.
            _patient = newPatient
            ' Clears the old patient only if it still points here. Example: M, linked to P2, is
            ' given to P. M stores P, and since P2.Patient_More is M, P2 is cleared. P2's setter
            ' then finds that M.Patient is P, not P2, and stops.
            If oldPatient IsNot Nothing AndAlso oldPatient.Patient_More Is Me Then oldPatient.Patient_More = Nothing
            ' Completes the link from the patient side. When this setter was itself called from
            ' that patient, the call returns at once.
            If newPatient IsNot Nothing Then newPatient.Patient_More = Me
        End Set
    End Property
End Class

''' <summary>
''' Holds one DoctorDetail's values.
''' </summary>
Public NotInheritable Class DoctorDetailImplementation
    Implements DoctorDetail.DetailsClass.IImplementation

    ''' <summary>
    ''' Holds doctorno only; this class has no link to PatientImplementation.
    ''' </summary>
    Public Property doctorno As Integer Implements DoctorDetail.DetailsClass.IImplementation.doctorno
    ''' <summary>
    ''' A Byte() here, while PatientImplementation.doctorid is Integer?. Nothing in this file
    ''' converts between them.
    ''' </summary>
    Public Property doctorid As Byte() Implements DoctorDetail.DetailsClass.IImplementation.doctorid
End Class
