''' <summary>
''' Does the host's part: opens a DataWorkspace over the server data service, adds one patient
''' from the arguments, saves it and reads it back by its number.
''' </summary>
Public Module Program
    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: Example SURNAME FIRSTNAME [PREFNAME] [DOB as yyyy-MM-dd]")
            Return 2
        End If
        Dim workspace As New DataWorkspace(New MEDDEXDataService())
        Dim patient As Patient = workspace.MEDDEXData.Patients.AddNew()
        patient.surname = args(0)
        patient.firstname = args(1)
        If args.Length > 2 Then patient.prefname = args(2)
        If args.Length > 3 Then patient.dob = DateTime.ParseExact(args(3), "yyyy-MM-dd", CultureInfo.InvariantCulture)
        workspace.MEDDEXData.SaveChanges()

        Dim found As Patient = workspace.MEDDEXData.Patients_Single(patient.patientno)
        Console.WriteLine("patient {0}: {1}, age {2}", found.patientno, found.SummaryName, found.Age)
        Return 0
    End Function
End Module
