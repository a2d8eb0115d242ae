''' <summary>
''' Patients added, saved, found, listed, changed and deleted through a DataWorkspace over the
''' server data service, as the host opens it.
''' </summary>
Public Class PatientTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test opens its own workspace over its own
    ''' service. The numbering from 1 in every test expects no saved rows to carry over between
    ''' tests.
    ''' </summary>
    Private ReadOnly _data As MEDDEXData = New DataWorkspace(New MEDDEXDataService()).MEDDEXData

    Private Function AddPatient(surname As String) As Patient
        Dim p As Patient = _data.Patients.AddNew()
        p.surname = surname
        p.firstname = "Jane"
        Return p
    End Function

    <Fact>
    Public Sub SavedPatientsAreNumberedFromOne()
        Dim first As Patient = AddPatient("Citizen")
        Dim second As Patient = AddPatient("Smith")
        ' The number stays 0 until SaveChanges assigns it. The patients are then numbered 1 and 2
        ' in the order they were added.
        Assert.Equal(0, first.patientno)
        _data.SaveChanges()
        Assert.Equal(1, first.patientno)
        Assert.Equal(2, second.patientno)
    End Sub

    <Fact>
    Public Sub APatientIsFoundByItsNumberOnlyOnceSaved()
        Dim p As Patient = AddPatient("Citizen")
        ' A patient that was added but not saved is not yet in the query, so the list is empty.
        Assert.Empty(_data.Patients.GetQuery())
        _data.SaveChanges()
        Assert.Same(p, _data.Patients_Single(1))
        Assert.Same(p, _data.Patients_SingleOrDefault(1))
        Assert.Null(_data.Patients_SingleOrDefault(2))
        ' Single throws for a number that has no patient, while SingleOrDefault gives Nothing for
        ' it.
        Assert.Throws(Of InvalidOperationException)(Function() _data.Patients_Single(2))
    End Sub

    <Fact>
    Public Sub ThePatientsQueryListsTheSavedPatients()
        AddPatient("Citizen")
        AddPatient("Smith")
        _data.SaveChanges()
        Assert.Equal({"Citizen", "Smith"}, _data.Patients.GetQuery().Select(Function(p) p.surname).ToArray())
    End Sub

    <Fact>
    Public Sub AChangedPatientReadsBackChanged()
        AddPatient("Citizen")
        _data.SaveChanges()
        _data.Patients_Single(1).surname = "Jones"
        _data.SaveChanges()
        Assert.Equal("Jones", _data.Patients.GetQuery().Single().surname)
    End Sub

    <Fact>
    Public Sub ADeletedPatientIsGoneOnceSaved()
        AddPatient("Citizen")
        _data.SaveChanges()
        _data.Patients_Single(1).Delete()
        ' Delete only marks the patient. It can still be found until the next SaveChanges removes
        ' it.
        Assert.NotNull(_data.Patients_SingleOrDefault(1))
        _data.SaveChanges()
        Assert.Null(_data.Patients_SingleOrDefault(1))
        Assert.Empty(_data.Patients.GetQuery())
    End Sub

End Class
