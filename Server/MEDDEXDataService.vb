' Server-side data service for five record sets (Patients, Allergies, DoctorDetails, Patient_Mores
' and Medications), plus a SaveChanges operation and three lookups per set named Single,
' SingleOrDefault and All. The nested DetailsClass holds one shared entry per set, operation and
' query, and builds each once in its shared constructor from a name string and a bundle of
' delegates that point at the shared hook methods below it. Every hook receives the
' MEDDEXDataService instance as d. All permission checks return True, all lifecycle and validation
' hooks have empty bodies, and each CanExecute returns its incoming Boolean. Each PreprocessQuery
' returns one slot of its argument array cast to the typed query, so requests pass through with no
' filtering or extra rules.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details.Framework.Server

''' <summary>
''' NotInheritable stops further subclassing, so changes to how this service behaves go into the
''' hook bodies inside DetailsClass rather than into a derived type. The data members it works with
''' come from MEDDEXData, which it extends.
''' </summary>
Public NotInheritable Class MEDDEXDataService
    Inherits MEDDEXData

    ''' <summary>
    ''' Public parameterless constructor with an empty body, so the implicit call to the MEDDEXData
    ''' constructor is all it does. The wiring of hooks happens in the shared constructor of
    ''' DetailsClass, which runs once per application domain rather than once per instance.
    ''' DebuggerNonUserCode makes the debugger step over this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
    End Sub

#Region "Common Pattern"

    ''' <summary>
    ''' Retrieves the Application object for the current LightSwitch application
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property Application() As Global.LightSwitchApplication.Application
        Get
            ' Reads Application.Current on every access instead of caching it, so each use sees
            ' whatever instance is current at that moment. The property is private, so only
            ' members of this class can reach it.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Retrieves the underlying DataWorkspace for this DataService.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Me.Details.DataWorkspace has a looser type, and CType narrows it to this
            ' application's DataWorkspace so that its typed entity sets become reachable. If the
            ' object is of some other type the cast throws InvalidCastException, and a Nothing
            ' value passes through as Nothing.
            Return CType(Me.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Holder for every per-set, per-operation and per-query hook of this service. Shadows hides
    ''' any member named DetailsClass in MEDDEXData. MustInherit together with the private
    ''' constructor means nothing outside this class can create or derive from it, so it is used
    ''' only through its shared fields and methods. EditorBrowsable Never keeps it out of
    ''' IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public MustInherit Shadows Class DetailsClass

        ''' <summary>
        ''' Entry for the Patients set. It is assigned once in the shared constructor, and ReadOnly
        ''' prevents it from being replaced later. It ties the name Patients to the four permission
        ''' checks, the six lifecycle hooks and the validation hook for Patient records.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __PatientsEntry As EntitySetEntry(Of MEDDEXDataService, Patient)
        ''' <summary>
        ''' Same shape as the Patients entry, for the Allergies set whose item type is Allergy.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __AllergiesEntry As EntitySetEntry(Of MEDDEXDataService, Allergy)
        ''' <summary>
        ''' Entry for DoctorDetails. The set name is plural while its item type DoctorDetail is
        ''' singular, and both must stay consistent across the type arguments, the name string and
        ''' the hook method names.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __DoctorDetailsEntry As EntitySetEntry(Of MEDDEXDataService, DoctorDetail)
        ''' <summary>
        ''' Entry for Patient_Mores, whose item type is Patient_More. The underscore is part of both
        ''' names and has to appear the same way in the name string and in every hook prefix.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patient_MoresEntry As EntitySetEntry(Of MEDDEXDataService, Patient_More)
        ''' <summary>
        ''' Entry for Medications, the fifth and last of the entity set entries.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __MedicationsEntry As EntitySetEntry(Of MEDDEXDataService, Medication)
        ''' <summary>
        ''' Unlike the other twenty entries, OperationEntry takes no item type argument, because
        ''' SaveChanges works on the service as a whole rather than on one set. It carries four
        ''' delegates and has no query step.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __SaveChangesEntry As OperationEntry(Of MEDDEXDataService)
        ''' <summary>
        ''' First of fifteen query entries, three per set in the order Single, SingleOrDefault, All.
        ''' Each carries five delegates, and the last of them is the PreprocessQuery hook that
        ''' decides which IQueryable is run.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patients_SingleEntry As QueryOperationEntry(Of MEDDEXDataService, Patient)
        ''' <summary>
        ''' Patients_SingleOrDefault entry. Its hooks mirror those of Patients_Single and read the
        ''' query from the same argument slot, 1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patients_SingleOrDefaultEntry As QueryOperationEntry(Of MEDDEXDataService, Patient)
        ''' <summary>
        ''' Patients_All entry. Unlike the two Patients lookups before it, its PreprocessQuery reads
        ''' slot 0 of the argument array.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patients_AllEntry As QueryOperationEntry(Of MEDDEXDataService, Patient)
        ''' <summary>
        ''' Allergies_Single entry. Its PreprocessQuery reads slot 2, one further along than the
        ''' Patients lookups, so the array it receives must hold at least three items.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Allergies_SingleEntry As QueryOperationEntry(Of MEDDEXDataService, Allergy)
        ''' <summary>
        ''' Allergies_SingleOrDefault entry, which reads slot 2 just as Allergies_Single does.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Allergies_SingleOrDefaultEntry As QueryOperationEntry(Of MEDDEXDataService, Allergy)
        ''' <summary>
        ''' Allergies_All entry, which reads slot 0 like every All query here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Allergies_AllEntry As QueryOperationEntry(Of MEDDEXDataService, Allergy)
        ''' <summary>
        ''' DoctorDetails_Single entry, which like the Allergies lookups takes its query from slot
        ''' 2.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __DoctorDetails_SingleEntry As QueryOperationEntry(Of MEDDEXDataService, DoctorDetail)
        ''' <summary>
        ''' DoctorDetails_SingleOrDefault entry, also reading slot 2.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __DoctorDetails_SingleOrDefaultEntry As QueryOperationEntry(Of MEDDEXDataService, DoctorDetail)
        ''' <summary>
        ''' DoctorDetails_All entry, reading slot 0.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __DoctorDetails_AllEntry As QueryOperationEntry(Of MEDDEXDataService, DoctorDetail)
        ''' <summary>
        ''' Patient_Mores_Single entry, which reads slot 1 as the Patients and Medications lookups
        ''' do.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patient_Mores_SingleEntry As QueryOperationEntry(Of MEDDEXDataService, Patient_More)
        ''' <summary>
        ''' Patient_Mores_SingleOrDefault entry, reading slot 1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patient_Mores_SingleOrDefaultEntry As QueryOperationEntry(Of MEDDEXDataService, Patient_More)
        ''' <summary>
        ''' Patient_Mores_All entry, reading slot 0.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Patient_Mores_AllEntry As QueryOperationEntry(Of MEDDEXDataService, Patient_More)
        ''' <summary>
        ''' Medications_Single entry, reading slot 1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Medications_SingleEntry As QueryOperationEntry(Of MEDDEXDataService, Medication)
        ''' <summary>
        ''' Medications_SingleOrDefault entry, reading slot 1.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Medications_SingleOrDefaultEntry As QueryOperationEntry(Of MEDDEXDataService, Medication)
        ''' <summary>
        ''' Medications_All entry, reading slot 0. It is the last of the twenty-one fields the
        ''' shared constructor fills.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Private Shared ReadOnly __Medications_AllEntry As QueryOperationEntry(Of MEDDEXDataService, Medication)

        ''' <summary>
        ''' The runtime calls this shared constructor once, before the first use of any shared
        ''' member of DetailsClass, and it assigns all twenty-one ReadOnly fields above. A Shared
        ''' ReadOnly field can be assigned only here or in its own declaration, so adding a set or
        ''' query means adding both a field and an assignment in this block. If anything in this
        ''' block threw, the type initializer would fail and every later use of DetailsClass would
        ''' raise TypeInitializationException.
        ''' </summary>
        Shared Sub New()
            ' The EntitySetEntry constructor fixes the argument order: the name, then CanInsert,
            ' CanUpdate, CanDelete and CanRead, then the Inserting/Inserted, Updating/Updated and
            ' Deleting/Deleted pairs, then Validate. Each Func or Action type must match its
            ' hook's signature or AddressOf fails to compile. Swapping two delegates of the same
            ' type, such as CanInsert and CanDelete, still compiles but routes one decision to the
            ' other method.
            __PatientsEntry = New EntitySetEntry(Of MEDDEXDataService, Patient)("Patients",
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patients_CanInsert),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patients_CanUpdate),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patients_CanDelete),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patients_CanRead),
                New System.Action(Of MEDDEXDataService, Patient)(AddressOf Patients_Inserting),
                New System.Action(Of MEDDEXDataService, Patient)(AddressOf Patients_Inserted),
                New System.Action(Of MEDDEXDataService, Patient)(AddressOf Patients_Updating),
                New System.Action(Of MEDDEXDataService, Patient)(AddressOf Patients_Updated),
                New System.Action(Of MEDDEXDataService, Patient)(AddressOf Patients_Deleting),
                New System.Action(Of MEDDEXDataService, Patient)(AddressOf Patients_Deleted),
                New System.Action(Of MEDDEXDataService, Patient, EntitySetValidationResultsBuilder)(AddressOf Patients_Validate))
            ' Allergies entry, built like the Patients one. All six lifecycle hooks share the type
            ' Action(Of MEDDEXDataService, Allergy), so pointing Inserted at Allergies_Deleting
            ' would compile and would only show up as the wrong hook running.
            __AllergiesEntry = New EntitySetEntry(Of MEDDEXDataService, Allergy)("Allergies",
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Allergies_CanInsert),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Allergies_CanUpdate),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Allergies_CanDelete),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Allergies_CanRead),
                New System.Action(Of MEDDEXDataService, Allergy)(AddressOf Allergies_Inserting),
                New System.Action(Of MEDDEXDataService, Allergy)(AddressOf Allergies_Inserted),
                New System.Action(Of MEDDEXDataService, Allergy)(AddressOf Allergies_Updating),
                New System.Action(Of MEDDEXDataService, Allergy)(AddressOf Allergies_Updated),
                New System.Action(Of MEDDEXDataService, Allergy)(AddressOf Allergies_Deleting),
                New System.Action(Of MEDDEXDataService, Allergy)(AddressOf Allergies_Deleted),
                New System.Action(Of MEDDEXDataService, Allergy, EntitySetValidationResultsBuilder)(AddressOf Allergies_Validate))
            ' DoctorDetails entry. The string carries the plural set name, while the Func and
            ' Action type arguments use the singular DoctorDetail.
            __DoctorDetailsEntry = New EntitySetEntry(Of MEDDEXDataService, DoctorDetail)("DoctorDetails",
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf DoctorDetails_CanInsert),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf DoctorDetails_CanUpdate),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf DoctorDetails_CanDelete),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf DoctorDetails_CanRead),
                New System.Action(Of MEDDEXDataService, DoctorDetail)(AddressOf DoctorDetails_Inserting),
                New System.Action(Of MEDDEXDataService, DoctorDetail)(AddressOf DoctorDetails_Inserted),
                New System.Action(Of MEDDEXDataService, DoctorDetail)(AddressOf DoctorDetails_Updating),
                New System.Action(Of MEDDEXDataService, DoctorDetail)(AddressOf DoctorDetails_Updated),
                New System.Action(Of MEDDEXDataService, DoctorDetail)(AddressOf DoctorDetails_Deleting),
                New System.Action(Of MEDDEXDataService, DoctorDetail)(AddressOf DoctorDetails_Deleted),
                New System.Action(Of MEDDEXDataService, DoctorDetail, EntitySetValidationResultsBuilder)(AddressOf DoctorDetails_Validate))
            ' Patient_Mores entry, with the same eleven delegates in the same order as the three
            ' entries above.
            __Patient_MoresEntry = New EntitySetEntry(Of MEDDEXDataService, Patient_More)("Patient_Mores",
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patient_Mores_CanInsert),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patient_Mores_CanUpdate),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patient_Mores_CanDelete),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Patient_Mores_CanRead),
                New System.Action(Of MEDDEXDataService, Patient_More)(AddressOf Patient_Mores_Inserting),
                New System.Action(Of MEDDEXDataService, Patient_More)(AddressOf Patient_Mores_Inserted),
                New System.Action(Of MEDDEXDataService, Patient_More)(AddressOf Patient_Mores_Updating),
                New System.Action(Of MEDDEXDataService, Patient_More)(AddressOf Patient_Mores_Updated),
                New System.Action(Of MEDDEXDataService, Patient_More)(AddressOf Patient_Mores_Deleting),
                New System.Action(Of MEDDEXDataService, Patient_More)(AddressOf Patient_Mores_Deleted),
                New System.Action(Of MEDDEXDataService, Patient_More, EntitySetValidationResultsBuilder)(AddressOf Patient_Mores_Validate))
            ' Medications entry, the last entity set entry. Every delegate here is bound to a
            ' Shared method, so no DetailsClass instance is needed, and the service itself reaches
            ' each hook as its first argument d.
            __MedicationsEntry = New EntitySetEntry(Of MEDDEXDataService, Medication)("Medications",
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Medications_CanInsert),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Medications_CanUpdate),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Medications_CanDelete),
                New System.Func(Of MEDDEXDataService, Boolean)(AddressOf Medications_CanRead),
                New System.Action(Of MEDDEXDataService, Medication)(AddressOf Medications_Inserting),
                New System.Action(Of MEDDEXDataService, Medication)(AddressOf Medications_Inserted),
                New System.Action(Of MEDDEXDataService, Medication)(AddressOf Medications_Updating),
                New System.Action(Of MEDDEXDataService, Medication)(AddressOf Medications_Updated),
                New System.Action(Of MEDDEXDataService, Medication)(AddressOf Medications_Deleting),
                New System.Action(Of MEDDEXDataService, Medication)(AddressOf Medications_Deleted),
                New System.Action(Of MEDDEXDataService, Medication, EntitySetValidationResultsBuilder)(AddressOf Medications_Validate))
            ' SaveChanges gets four delegates. CanExecute receives and returns a Boolean,
            ' Executing and Executed receive the argument array, and Failed also receives the
            ' exception. There is no PreprocessQuery because this operation yields no query.
            __SaveChangesEntry = New OperationEntry(Of MEDDEXDataService)("SaveChanges",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf SaveChanges_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf SaveChanges_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf SaveChanges_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf SaveChanges_Failed))
            ' Query entries add a fifth delegate, PreprocessQuery, typed Func(Of
            ' MEDDEXDataService, Object(), IQueryable), whose return value is the query to run.
            ' The name string matches the hook prefix Patients_Single.
            __Patients_SingleEntry = New QueryOperationEntry(Of MEDDEXDataService, Patient)("Patients_Single",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Patients_Single_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patients_Single_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patients_Single_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Patients_Single_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Patients_Single_PreprocessQuery))
            ' Patients_SingleOrDefault entry, wired to its own five hooks. Those hooks are
            ' separate methods from the Patients_Single ones even though their bodies are the
            ' same, so either query can be changed alone.
            __Patients_SingleOrDefaultEntry = New QueryOperationEntry(Of MEDDEXDataService, Patient)("Patients_SingleOrDefault",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Patients_SingleOrDefault_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patients_SingleOrDefault_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patients_SingleOrDefault_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Patients_SingleOrDefault_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Patients_SingleOrDefault_PreprocessQuery))
            ' Patients_All entry. Its PreprocessQuery takes the query from slot 0 rather than slot
            ' 1.
            __Patients_AllEntry = New QueryOperationEntry(Of MEDDEXDataService, Patient)("Patients_All",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Patients_All_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patients_All_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patients_All_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Patients_All_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Patients_All_PreprocessQuery))
            ' Allergies_Single entry. Its hooks match the Patients ones except that
            ' PreprocessQuery reads slot 2.
            __Allergies_SingleEntry = New QueryOperationEntry(Of MEDDEXDataService, Allergy)("Allergies_Single",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Allergies_Single_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Allergies_Single_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Allergies_Single_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Allergies_Single_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Allergies_Single_PreprocessQuery))
            ' Allergies_SingleOrDefault entry, also resolved from slot 2.
            __Allergies_SingleOrDefaultEntry = New QueryOperationEntry(Of MEDDEXDataService, Allergy)("Allergies_SingleOrDefault",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Allergies_SingleOrDefault_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Allergies_SingleOrDefault_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Allergies_SingleOrDefault_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Allergies_SingleOrDefault_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Allergies_SingleOrDefault_PreprocessQuery))
            ' Allergies_All entry, resolved from slot 0.
            __Allergies_AllEntry = New QueryOperationEntry(Of MEDDEXDataService, Allergy)("Allergies_All",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Allergies_All_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Allergies_All_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Allergies_All_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Allergies_All_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Allergies_All_PreprocessQuery))
            ' DoctorDetails_Single entry, resolved from slot 2 like the Allergies lookups.
            __DoctorDetails_SingleEntry = New QueryOperationEntry(Of MEDDEXDataService, DoctorDetail)("DoctorDetails_Single",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf DoctorDetails_Single_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf DoctorDetails_Single_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf DoctorDetails_Single_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf DoctorDetails_Single_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf DoctorDetails_Single_PreprocessQuery))
            ' DoctorDetails_SingleOrDefault entry, resolved from slot 2.
            __DoctorDetails_SingleOrDefaultEntry = New QueryOperationEntry(Of MEDDEXDataService, DoctorDetail)("DoctorDetails_SingleOrDefault",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf DoctorDetails_SingleOrDefault_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf DoctorDetails_SingleOrDefault_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf DoctorDetails_SingleOrDefault_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf DoctorDetails_SingleOrDefault_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf DoctorDetails_SingleOrDefault_PreprocessQuery))
            ' DoctorDetails_All entry, resolved from slot 0.
            __DoctorDetails_AllEntry = New QueryOperationEntry(Of MEDDEXDataService, DoctorDetail)("DoctorDetails_All",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf DoctorDetails_All_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf DoctorDetails_All_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf DoctorDetails_All_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf DoctorDetails_All_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf DoctorDetails_All_PreprocessQuery))
            ' Patient_Mores_Single entry, resolved from slot 1.
            __Patient_Mores_SingleEntry = New QueryOperationEntry(Of MEDDEXDataService, Patient_More)("Patient_Mores_Single",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Patient_Mores_Single_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patient_Mores_Single_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patient_Mores_Single_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Patient_Mores_Single_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Patient_Mores_Single_PreprocessQuery))
            ' Patient_Mores_SingleOrDefault entry, resolved from slot 1.
            __Patient_Mores_SingleOrDefaultEntry = New QueryOperationEntry(Of MEDDEXDataService, Patient_More)("Patient_Mores_SingleOrDefault",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Patient_Mores_SingleOrDefault_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patient_Mores_SingleOrDefault_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patient_Mores_SingleOrDefault_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Patient_Mores_SingleOrDefault_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Patient_Mores_SingleOrDefault_PreprocessQuery))
            ' Patient_Mores_All entry, resolved from slot 0.
            __Patient_Mores_AllEntry = New QueryOperationEntry(Of MEDDEXDataService, Patient_More)("Patient_Mores_All",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Patient_Mores_All_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patient_Mores_All_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Patient_Mores_All_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Patient_Mores_All_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Patient_Mores_All_PreprocessQuery))
            ' Medications_Single entry, resolved from slot 1.
            __Medications_SingleEntry = New QueryOperationEntry(Of MEDDEXDataService, Medication)("Medications_Single",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Medications_Single_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Medications_Single_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Medications_Single_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Medications_Single_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Medications_Single_PreprocessQuery))
            ' Medications_SingleOrDefault entry, resolved from slot 1.
            __Medications_SingleOrDefaultEntry = New QueryOperationEntry(Of MEDDEXDataService, Medication)("Medications_SingleOrDefault",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Medications_SingleOrDefault_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Medications_SingleOrDefault_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Medications_SingleOrDefault_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Medications_SingleOrDefault_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Medications_SingleOrDefault_PreprocessQuery))
            ' Medications_All entry, the last assignment. After this line every field of
            ' DetailsClass holds its final value.
            __Medications_AllEntry = New QueryOperationEntry(Of MEDDEXDataService, Medication)("Medications_All",
                New System.Func(Of MEDDEXDataService, Boolean, Boolean)(AddressOf Medications_All_CanExecute),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Medications_All_Executing),
                New System.Action(Of MEDDEXDataService, Object())(AddressOf Medications_All_Executed),
                New System.Action(Of MEDDEXDataService, Object(), System.Exception)(AddressOf Medications_All_Failed),
                New System.Func(Of MEDDEXDataService, Object(), IQueryable)(AddressOf Medications_All_PreprocessQuery))
        End Sub

        ''' <summary>
        ''' Private and empty. Together with MustInherit it keeps any DetailsClass object from ever
        ''' being made, so the class serves only as a holder of shared members.
        ''' </summary>
        Private Sub New()
        End Sub

#Region "Entity Set operations"

        ''' <summary>
        ''' Determines whether any entity can be inserted into the Patients EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Patients_CanInsert(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Insert entities
            ' Always True, and d is never read, so every caller may insert Patients. Returning
            ' False turns off Patients inserts for everyone. A per-user decision has only d to
            ' work from.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be updated in the Patients EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Patients_CanUpdate(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Update entities
            ' Always True, so every caller may update any Patient.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be deleted from the Patients EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Patients_CanDelete(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Delete entities
            ' Always True, so every caller may delete any Patient.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be returned from the Patients EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the read operation</returns>
        Private Shared Function Patients_CanRead(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to query for entities
            ' Always True, so every caller may read Patients. This is the check that lets the
            ' three Patients queries return rows at all.
            Return True
        End Function
        ''' <summary>
        ''' Inserting hook for Patients, the fifth delegate of its entry after the name. The body is
        ''' empty, so a new Patient is neither changed nor checked at this step. Through d, code
        ''' placed here can reach the service.
        ''' </summary>
        Private Shared Sub Patients_Inserting(ByVal d As MEDDEXDataService, ByVal entity As Patient)
        End Sub
        ''' <summary>
        ''' Inserted hook for Patients. It is empty, so nothing runs in this class after a Patient
        ''' insert.
        ''' </summary>
        Private Shared Sub Patients_Inserted(ByVal d As MEDDEXDataService, ByVal entity As Patient)
        End Sub
        ''' <summary>
        ''' Updating hook for Patients. It is empty, so a changed Patient is neither adjusted nor
        ''' refused here.
        ''' </summary>
        Private Shared Sub Patients_Updating(ByVal d As MEDDEXDataService, ByVal entity As Patient)
        End Sub
        ''' <summary>
        ''' Updated hook for Patients. It is empty, so a finished update triggers nothing in this
        ''' class.
        ''' </summary>
        Private Shared Sub Patients_Updated(ByVal d As MEDDEXDataService, ByVal entity As Patient)
        End Sub
        ''' <summary>
        ''' Deleting hook for Patients. It is empty, so deleting a Patient runs no extra check in
        ''' this class.
        ''' </summary>
        Private Shared Sub Patients_Deleting(ByVal d As MEDDEXDataService, ByVal entity As Patient)
        End Sub
        ''' <summary>
        ''' Deleted hook for Patients. It is empty, like the other five lifecycle hooks of this set.
        ''' </summary>
        Private Shared Sub Patients_Deleted(ByVal d As MEDDEXDataService, ByVal entity As Patient)
        End Sub
        ''' <summary>
        ''' Validation hook for Patients, the last delegate of its entry. It adds nothing to
        ''' results, so this class reports no validation errors for any Patient.
        ''' </summary>
        Private Shared Sub Patients_Validate(ByVal d As MEDDEXDataService, ByVal entity As Patient, ByVal results As EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Determines whether any entity can be inserted into the Allergies EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Allergies_CanInsert(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Insert entities
            ' Always True, so every caller may insert Allergies.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be updated in the Allergies EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Allergies_CanUpdate(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Update entities
            ' Always True, so every caller may update any Allergy.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be deleted from the Allergies EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Allergies_CanDelete(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Delete entities
            ' Always True, so every caller may delete any Allergy.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be returned from the Allergies EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the read operation</returns>
        Private Shared Function Allergies_CanRead(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to query for entities
            ' Always True, so every caller may read Allergies.
            Return True
        End Function
        ''' <summary>
        ''' Inserting hook for Allergies. It is empty, so a new Allergy gets no extra handling here.
        ''' </summary>
        Private Shared Sub Allergies_Inserting(ByVal d As MEDDEXDataService, ByVal entity As Allergy)
        End Sub
        ''' <summary>
        ''' Inserted hook for Allergies. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_Inserted(ByVal d As MEDDEXDataService, ByVal entity As Allergy)
        End Sub
        ''' <summary>
        ''' Updating hook for Allergies. It is empty, so updates pass through this step unchanged.
        ''' </summary>
        Private Shared Sub Allergies_Updating(ByVal d As MEDDEXDataService, ByVal entity As Allergy)
        End Sub
        ''' <summary>
        ''' Updated hook for Allergies. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_Updated(ByVal d As MEDDEXDataService, ByVal entity As Allergy)
        End Sub
        ''' <summary>
        ''' Deleting hook for Allergies. It is empty, so deletes are not blocked at this step.
        ''' </summary>
        Private Shared Sub Allergies_Deleting(ByVal d As MEDDEXDataService, ByVal entity As Allergy)
        End Sub
        ''' <summary>
        ''' Deleted hook for Allergies. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_Deleted(ByVal d As MEDDEXDataService, ByVal entity As Allergy)
        End Sub
        ''' <summary>
        ''' Validation hook for Allergies. It never writes to results, so every Allergy passes this
        ''' check.
        ''' </summary>
        Private Shared Sub Allergies_Validate(ByVal d As MEDDEXDataService, ByVal entity As Allergy, ByVal results As EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Determines whether any entity can be inserted into the DoctorDetails EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function DoctorDetails_CanInsert(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Insert entities
            ' Always True. The same holds for CanUpdate, CanDelete and CanRead of
            ' DoctorDetails below, so every caller has all four rights on that set.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be updated in the DoctorDetails EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function DoctorDetails_CanUpdate(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Update entities
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be deleted from the DoctorDetails EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function DoctorDetails_CanDelete(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Delete entities
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be returned from the DoctorDetails EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the read operation</returns>
        Private Shared Function DoctorDetails_CanRead(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to query for entities
            ' Always True, so every caller may read DoctorDetails.
            Return True
        End Function
        ''' <summary>
        ''' Inserting hook for DoctorDetails. It is empty, so a new DoctorDetail is taken as given.
        ''' </summary>
        Private Shared Sub DoctorDetails_Inserting(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail)
        End Sub
        ''' <summary>
        ''' Inserted hook for DoctorDetails. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_Inserted(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail)
        End Sub
        ''' <summary>
        ''' Updating hook for DoctorDetails. It is empty, so an edited DoctorDetail is not checked
        ''' here.
        ''' </summary>
        Private Shared Sub DoctorDetails_Updating(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail)
        End Sub
        ''' <summary>
        ''' Updated hook for DoctorDetails. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_Updated(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail)
        End Sub
        ''' <summary>
        ''' Deleting hook for DoctorDetails. It is empty, so deletes proceed without a check in this
        ''' class.
        ''' </summary>
        Private Shared Sub DoctorDetails_Deleting(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail)
        End Sub
        ''' <summary>
        ''' Deleted hook for DoctorDetails. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_Deleted(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail)
        End Sub
        ''' <summary>
        ''' Validation hook for DoctorDetails. It adds no entries to results, so this class raises
        ''' no errors for any DoctorDetail.
        ''' </summary>
        Private Shared Sub DoctorDetails_Validate(ByVal d As MEDDEXDataService, ByVal entity As DoctorDetail, ByVal results As EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Determines whether any entity can be inserted into the Patient_Mores EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Patient_Mores_CanInsert(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Insert entities
            ' Always True. The same holds for the other three Patient_Mores checks below.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be updated in the Patient_Mores EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Patient_Mores_CanUpdate(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Update entities
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be deleted from the Patient_Mores EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Patient_Mores_CanDelete(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Delete entities
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be returned from the Patient_Mores EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the read operation</returns>
        Private Shared Function Patient_Mores_CanRead(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to query for entities
            ' Always True, so every caller may read Patient_Mores.
            Return True
        End Function
        ''' <summary>
        ''' Inserting hook for Patient_Mores. It is empty, so a new Patient_More is not altered
        ''' here.
        ''' </summary>
        Private Shared Sub Patient_Mores_Inserting(ByVal d As MEDDEXDataService, ByVal entity As Patient_More)
        End Sub
        ''' <summary>
        ''' Inserted hook for Patient_Mores. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Inserted(ByVal d As MEDDEXDataService, ByVal entity As Patient_More)
        End Sub
        ''' <summary>
        ''' Updating hook for Patient_Mores. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Updating(ByVal d As MEDDEXDataService, ByVal entity As Patient_More)
        End Sub
        ''' <summary>
        ''' Updated hook for Patient_Mores. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Updated(ByVal d As MEDDEXDataService, ByVal entity As Patient_More)
        End Sub
        ''' <summary>
        ''' Deleting hook for Patient_Mores. It is empty, so nothing here stands in the way of a
        ''' delete.
        ''' </summary>
        Private Shared Sub Patient_Mores_Deleting(ByVal d As MEDDEXDataService, ByVal entity As Patient_More)
        End Sub
        ''' <summary>
        ''' Deleted hook for Patient_Mores. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Deleted(ByVal d As MEDDEXDataService, ByVal entity As Patient_More)
        End Sub
        ''' <summary>
        ''' Validation hook for Patient_Mores. It leaves results untouched, so every Patient_More
        ''' passes this check.
        ''' </summary>
        Private Shared Sub Patient_Mores_Validate(ByVal d As MEDDEXDataService, ByVal entity As Patient_More, ByVal results As EntitySetValidationResultsBuilder)
        End Sub

        ''' <summary>
        ''' Determines whether any entity can be inserted into the Medications EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Medications_CanInsert(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Insert entities
            ' Always True. The same holds for the other three Medications checks below.
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be updated in the Medications EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Medications_CanUpdate(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Update entities
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be deleted from the Medications EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the operation</returns>
        Private Shared Function Medications_CanDelete(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to Delete entities
            Return True
        End Function
        ''' <summary>
        ''' Determines whether any entity can be returned from the Medications EntitySet.
        ''' </summary>
        ''' <returns>Whether the user is approved for the read operation</returns>
        Private Shared Function Medications_CanRead(ByVal d As MEDDEXDataService) As Boolean
            ' Return False if the current user should not be able to query for entities
            ' Always True, so every caller may read Medications.
            Return True
        End Function
        ''' <summary>
        ''' Inserting hook for Medications. It is empty, so a new Medication is stored without extra
        ''' handling from this class.
        ''' </summary>
        Private Shared Sub Medications_Inserting(ByVal d As MEDDEXDataService, ByVal entity As Medication)
        End Sub
        ''' <summary>
        ''' Inserted hook for Medications. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Inserted(ByVal d As MEDDEXDataService, ByVal entity As Medication)
        End Sub
        ''' <summary>
        ''' Updating hook for Medications. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Updating(ByVal d As MEDDEXDataService, ByVal entity As Medication)
        End Sub
        ''' <summary>
        ''' Updated hook for Medications. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Updated(ByVal d As MEDDEXDataService, ByVal entity As Medication)
        End Sub
        ''' <summary>
        ''' Deleting hook for Medications. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Deleting(ByVal d As MEDDEXDataService, ByVal entity As Medication)
        End Sub
        ''' <summary>
        ''' Deleted hook for Medications. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Deleted(ByVal d As MEDDEXDataService, ByVal entity As Medication)
        End Sub
        ''' <summary>
        ''' Validation hook for Medications. It adds nothing to results, so this class rejects no
        ''' Medication on validation.
        ''' </summary>
        Private Shared Sub Medications_Validate(ByVal d As MEDDEXDataService, ByVal entity As Medication, ByVal results As EntitySetValidationResultsBuilder)
        End Sub

#End Region

#Region "Operations"

        ''' <summary>
        ''' Gate for the SaveChanges entry. It ignores d and hands back the Boolean it receives, so
        ''' this hook neither grants nor takes away the right to save, and the outcome depends only
        ''' on the value passed in.
        ''' </summary>
        Private Shared Function SaveChanges_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            ' Pass-through: an incoming True gives True and an incoming False gives False. Every
            ' query CanExecute below has this same body.
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for SaveChanges. argValues carries the operation's arguments, and the
        ''' empty body never reads them.
        ''' </summary>
        Private Shared Sub SaveChanges_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for SaveChanges. It is empty, so nothing runs here after a save completes.
        ''' </summary>
        Private Shared Sub SaveChanges_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for SaveChanges. It receives the exception together with argValues, and the
        ''' empty body does nothing with ex.
        ''' </summary>
        Private Shared Sub SaveChanges_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub

#End Region

#Region "Query Interceptors"

        ''' <summary>
        ''' Query gate for Patients_Single. It returns its input unchanged, exactly as
        ''' SaveChanges_CanExecute does.
        ''' </summary>
        Private Shared Function Patients_Single_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Patients_Single. It is empty, and its argValues is the same kind of
        ''' array that PreprocessQuery receives.
        ''' </summary>
        Private Shared Sub Patients_Single_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Patients_Single. It is empty.
        ''' </summary>
        Private Shared Sub Patients_Single_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Patients_Single. It receives the exception and does nothing with it.
        ''' </summary>
        Private Shared Sub Patients_Single_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        ''' <summary>
        ''' Of a query's five hooks, PreprocessQuery alone shapes the result. Whatever IQueryable
        ''' it returns is the query that runs.
        ''' </summary>
        Private Shared Function Patients_Single_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Returns slot 1 cast to IQueryable(Of Patient), with nothing added, so the query runs
            ' as the caller shaped it, and slot 0 is not read. Fewer than two items in argValues
            ' throws IndexOutOfRangeException, another type in slot 1 throws InvalidCastException,
            ' and Nothing comes back as Nothing. Adding a Where to this value before returning it
            ' would narrow what Patients_Single can find.
            Return CType(argValues(1), IQueryable(Of Patient))
        End Function
        ''' <summary>
        ''' Query gate for Patients_SingleOrDefault. It passes its input through.
        ''' </summary>
        Private Shared Function Patients_SingleOrDefault_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Patients_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Patients_SingleOrDefault_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Patients_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Patients_SingleOrDefault_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Patients_SingleOrDefault. It is empty, so ex is ignored.
        ''' </summary>
        Private Shared Sub Patients_SingleOrDefault_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Patients_SingleOrDefault_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Same slot and cast as Patients_Single. For example, argValues = {x, q} returns q
            ' whichever of the two lookups is running.
            Return CType(argValues(1), IQueryable(Of Patient))
        End Function
        ''' <summary>
        ''' Query gate for Patients_All. It passes its input through.
        ''' </summary>
        Private Shared Function Patients_All_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Patients_All. It is empty.
        ''' </summary>
        Private Shared Sub Patients_All_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Patients_All. It is empty.
        ''' </summary>
        Private Shared Sub Patients_All_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Patients_All. It is empty.
        ''' </summary>
        Private Shared Sub Patients_All_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Patients_All_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Reads slot 0, so the query is the first item of the array. For example, argValues =
            ' {q} returns q itself, and an empty array throws IndexOutOfRangeException.
            Return CType(argValues(0), IQueryable(Of Patient))
        End Function
        ''' <summary>
        ''' Query gate for Allergies_Single. It passes its input through.
        ''' </summary>
        Private Shared Function Allergies_Single_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Allergies_Single. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_Single_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Allergies_Single. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_Single_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Allergies_Single. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_Single_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Allergies_Single_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Reads slot 2 and leaves slots 0 and 1 unread. For example, {a, b, q} returns q,
            ' while a two-item array throws IndexOutOfRangeException before any cast takes place.
            Return CType(argValues(2), IQueryable(Of Allergy))
        End Function
        ''' <summary>
        ''' Query gate for Allergies_SingleOrDefault. It passes its input through.
        ''' </summary>
        Private Shared Function Allergies_SingleOrDefault_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Allergies_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_SingleOrDefault_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Allergies_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_SingleOrDefault_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Allergies_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_SingleOrDefault_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Allergies_SingleOrDefault_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Same slot 2 as Allergies_Single, cast to IQueryable(Of Allergy) and returned as is.
            Return CType(argValues(2), IQueryable(Of Allergy))
        End Function
        ''' <summary>
        ''' Query gate for Allergies_All. It passes its input through.
        ''' </summary>
        Private Shared Function Allergies_All_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Allergies_All. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_All_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Allergies_All. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_All_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Allergies_All. It is empty.
        ''' </summary>
        Private Shared Sub Allergies_All_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Allergies_All_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 0, as in every All query here. The cast fails with InvalidCastException if that
            ' slot holds a query of another item type.
            Return CType(argValues(0), IQueryable(Of Allergy))
        End Function
        ''' <summary>
        ''' Query gate for DoctorDetails_Single. It passes its input through.
        ''' </summary>
        Private Shared Function DoctorDetails_Single_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for DoctorDetails_Single. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_Single_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for DoctorDetails_Single. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_Single_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for DoctorDetails_Single. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_Single_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function DoctorDetails_Single_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Reads slot 2, as the Allergies lookups do, and returns it cast to IQueryable(Of
            ' DoctorDetail) without change.
            Return CType(argValues(2), IQueryable(Of DoctorDetail))
        End Function
        ''' <summary>
        ''' Query gate for DoctorDetails_SingleOrDefault. It passes its input through.
        ''' </summary>
        Private Shared Function DoctorDetails_SingleOrDefault_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for DoctorDetails_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_SingleOrDefault_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for DoctorDetails_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_SingleOrDefault_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for DoctorDetails_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_SingleOrDefault_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function DoctorDetails_SingleOrDefault_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 2 again. It matches DoctorDetails_Single, so changing one of the two does not
            ' change the other.
            Return CType(argValues(2), IQueryable(Of DoctorDetail))
        End Function
        ''' <summary>
        ''' Query gate for DoctorDetails_All. It passes its input through.
        ''' </summary>
        Private Shared Function DoctorDetails_All_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for DoctorDetails_All. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_All_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for DoctorDetails_All. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_All_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for DoctorDetails_All. It is empty.
        ''' </summary>
        Private Shared Sub DoctorDetails_All_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function DoctorDetails_All_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 0, returned unchanged, so every DoctorDetail the source query yields comes
            ' back.
            Return CType(argValues(0), IQueryable(Of DoctorDetail))
        End Function
        ''' <summary>
        ''' Query gate for Patient_Mores_Single. It passes its input through.
        ''' </summary>
        Private Shared Function Patient_Mores_Single_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Patient_Mores_Single. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Single_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Patient_Mores_Single. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Single_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Patient_Mores_Single. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_Single_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Patient_Mores_Single_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Reads slot 1, like the Patients lookups, and returns it cast to IQueryable(Of
            ' Patient_More).
            Return CType(argValues(1), IQueryable(Of Patient_More))
        End Function
        ''' <summary>
        ''' Query gate for Patient_Mores_SingleOrDefault. It passes its input through.
        ''' </summary>
        Private Shared Function Patient_Mores_SingleOrDefault_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Patient_Mores_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_SingleOrDefault_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Patient_Mores_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_SingleOrDefault_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Patient_Mores_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_SingleOrDefault_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Patient_Mores_SingleOrDefault_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 1, the same slot as Patient_Mores_Single.
            Return CType(argValues(1), IQueryable(Of Patient_More))
        End Function
        ''' <summary>
        ''' Query gate for Patient_Mores_All. It passes its input through.
        ''' </summary>
        Private Shared Function Patient_Mores_All_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Patient_Mores_All. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_All_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Patient_Mores_All. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_All_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Patient_Mores_All. It is empty.
        ''' </summary>
        Private Shared Sub Patient_Mores_All_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Patient_Mores_All_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 0, returned unchanged.
            Return CType(argValues(0), IQueryable(Of Patient_More))
        End Function
        ''' <summary>
        ''' Query gate for Medications_Single. It passes its input through.
        ''' </summary>
        Private Shared Function Medications_Single_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Medications_Single. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Single_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Medications_Single. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Single_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Medications_Single. It is empty.
        ''' </summary>
        Private Shared Sub Medications_Single_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Medications_Single_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Reads slot 1 and casts it to IQueryable(Of Medication). A two-item array {x, q}
            ' returns q.
            Return CType(argValues(1), IQueryable(Of Medication))
        End Function
        ''' <summary>
        ''' Query gate for Medications_SingleOrDefault. It passes its input through.
        ''' </summary>
        Private Shared Function Medications_SingleOrDefault_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Medications_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Medications_SingleOrDefault_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Medications_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Medications_SingleOrDefault_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Medications_SingleOrDefault. It is empty.
        ''' </summary>
        Private Shared Sub Medications_SingleOrDefault_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Medications_SingleOrDefault_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 1, the same as Medications_Single.
            Return CType(argValues(1), IQueryable(Of Medication))
        End Function
        ''' <summary>
        ''' Query gate for Medications_All, the last of the fifteen. It passes its input through.
        ''' </summary>
        Private Shared Function Medications_All_CanExecute(ByVal d As MEDDEXDataService, ByVal result As Boolean) As Boolean
            Return result
        End Function
        ''' <summary>
        ''' Executing hook for Medications_All. It is empty.
        ''' </summary>
        Private Shared Sub Medications_All_Executing(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Executed hook for Medications_All. It is empty.
        ''' </summary>
        Private Shared Sub Medications_All_Executed(ByVal d As MEDDEXDataService, ByVal argValues() As Object)
        End Sub
        ''' <summary>
        ''' Failed hook for Medications_All. It is empty.
        ''' </summary>
        Private Shared Sub Medications_All_Failed(ByVal d As MEDDEXDataService, ByVal argValues() As Object, ByVal ex As System.Exception)
        End Sub
        Private Shared Function Medications_All_PreprocessQuery(ByVal d As MEDDEXDataService, ByVal argValues() As Object) As IQueryable
            ' Slot 0, returned unchanged. Like every PreprocessQuery in this class, it adds no
            ' filter, ordering or paging to the query it is handed.
            Return CType(argValues(0), IQueryable(Of Medication))
        End Function

#End Region

    End Class
End Class
