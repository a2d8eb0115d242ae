''' <summary>
''' Allergies, medications, extra patient details and doctor details saved through the server
''' data service, found by their keys and reached from their patient.
''' </summary>
Public Class RecordTests

    ''' <summary>
    ''' Each test gets a fresh instance, and so its own workspace and service.
    ''' </summary>
    Private ReadOnly _data As MEDDEXData = New DataWorkspace(New MEDDEXDataService()).MEDDEXData

    ''' <summary>
    ''' The patient is saved at once, so it already has its number before any record is linked to
    ''' it.
    ''' </summary>
    Private Function SavedPatient(surname As String) As Patient
        Dim p As Patient = _data.Patients.AddNew()
        p.surname = surname
        _data.SaveChanges()
        Return p
    End Function

    <Fact>
    Public Sub AnAllergyIsFoundByAllergyNumberAndPatientNumber()
        Dim before As DateTime = Now
        Dim a As Allergy = _data.Allergies.AddNew()
        ' datecreated is filled in by AddNew itself, so it lies between the two clock reads taken
        ' around that call.
        Assert.InRange(a.datecreated, before, Now)
        ' The allergy's key parts are set by hand, not generated. It is found only by the pair (7,
        ' 1), and (7, 2) finds nothing.
        a.allergyno = 7
        a.patientno = 1
        _data.SaveChanges()
        Assert.Same(a, _data.Allergies_Single(7, 1))
        Assert.Same(a, _data.Allergies_SingleOrDefault(7, 1))
        Assert.Null(_data.Allergies_SingleOrDefault(7, 2))
    End Sub

    <Fact>
    Public Sub AMedicationIsFoundByItsNumberAndKeepsTheDayPrescribed()
        Dim m As Medication = _data.Medications.AddNew()
        m.MedicationNo = 3
        ' 17:00 on 6 May is stored and read back as midnight of 6 May.
        m.PrescribedDate = New DateTime(2026, 5, 6, 17, 0, 0)
        _data.SaveChanges()
        Assert.Same(m, _data.Medications_Single(3))
        Assert.Equal(New DateTime(2026, 5, 6), _data.Medications_SingleOrDefault(3).PrescribedDate)
    End Sub

    <Fact>
    Public Sub ExtraPatientDetailsAreFoundByPatientNumberAndKeepTheirDays()
        Dim pm As Patient_More = _data.Patient_Mores.AddNew()
        pm.patientno = 4
        pm.LastPAPDate = New DateTime(2025, 1, 2, 8, 15, 0)
        pm.LastBloodSugarTestDate = New DateTime(2025, 3, 4, 23, 59, 0)
        _data.SaveChanges()
        Assert.Same(pm, _data.Patient_Mores_Single(4))
        Dim found As Patient_More = _data.Patient_Mores_SingleOrDefault(4)
        Assert.Equal(New DateTime(2025, 1, 2), found.LastPAPDate.Value)
        Assert.Equal(New DateTime(2025, 3, 4), found.LastBloodSugarTestDate.Value)
    End Sub

    <Fact>
    Public Sub ADoctorIsFoundByNumberAndTheBytesOfItsId()
        Dim doctor As DoctorDetail = _data.DoctorDetails.AddNew()
        doctor.doctorno = 9
        doctor.doctorid = New Byte() {1, 2, 3}
        _data.SaveChanges()
        ' The lookup uses a new array with the same bytes and still finds the doctor. A last byte
        ' of 4 instead of 3 finds none.
        Assert.Same(doctor, _data.DoctorDetails_Single(9, New Byte() {1, 2, 3}))
        Assert.Same(doctor, _data.DoctorDetails_SingleOrDefault(9, New Byte() {1, 2, 3}))
        Assert.Null(_data.DoctorDetails_SingleOrDefault(9, New Byte() {1, 2, 4}))
    End Sub

    <Fact>
    Public Sub MedicationsAndAllergiesAreListedUnderTheirOwnPatientUntilDeleted()
        Dim p As Patient = SavedPatient("Citizen")
        Dim other As Patient = SavedPatient("Smith")
        Dim m As Medication = _data.Medications.AddNew()
        ' The link is set through the navigation property before any save. The patient's lists
        ' show it at once, and the other patient's lists stay empty.
        m.patient = p
        Dim a As Allergy = _data.Allergies.AddNew()
        a.Patient = p
        Assert.Equal({m}, p.Medications)
        Assert.Equal({a}, p.Allergies)
        Assert.Same(p, m.patient)
        Assert.Empty(other.Medications)
        Assert.Empty(other.Allergies)
        ' Moving the allergy to the other patient takes it out of the first patient's list in the
        ' same step.
        a.Patient = other
        Assert.Empty(p.Allergies)
        Assert.Equal({a}, other.Allergies)

        _data.SaveChanges()
        Assert.Equal({m}, p.Medications)
        ' Once the medication is deleted and saved, it no longer shows under its patient.
        m.Delete()
        _data.SaveChanges()
        Assert.Empty(p.Medications)
    End Sub

    <Fact>
    Public Sub ExtraPatientDetailsAreLinkedBothWays()
        Dim p As Patient = SavedPatient("Citizen")
        Dim pm As Patient_More = _data.Patient_Mores.AddNew()
        pm.Patient = p
        Assert.Same(pm, p.Patient_More)

        Dim q As Patient = SavedPatient("Smith")
        Dim qm As Patient_More = _data.Patient_Mores.AddNew()
        q.Patient_More = qm
        Assert.Same(q, qm.Patient)

        ' The link is one-to-one and kept on both sides. Pointing p at qm unlinks q from qm, and
        ' unlinks pm from p, so neither can point at a partner that points elsewhere.
        p.Patient_More = qm
        Assert.Same(p, qm.Patient)
        Assert.Null(q.Patient_More)
        Assert.Null(pm.Patient)
    End Sub

End Class
