' Defines the details object behind each Patient entity, built on the LightSwitch EntityDetails
' base. It holds per-instance data slots for a patient's stored columns, two computed values and
' three relationships, plus a typed PropertySet through which callers reach those entries by name.
' Before the class is first used, its shared constructor builds one shared Entry from three
' delegates (a factory that makes a Patient for an entity set, a hook run after creation, and a
' save-with-errors rule) and forces PropertySetProperties to initialize. The instance side adds no
' logic: the constructor defers to the base, and Commands, Methods and Properties only re-expose
' base values under concrete types. Each PropertySet accessor looks its entry up with GetItem on
' every call and narrows it with TryCast, so a type mismatch shows up as Nothing rather than an
' exception.
Imports System.ComponentModel
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Model

Partial Public NotInheritable Class Patient
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Patient, Patient.DetailsClass)
#Region "Entity Details Class"

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Partial Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass, Patient.DetailsClass.IImplementation, Patient.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Patient, Patient.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Patient, Patient.DetailsClass))

        ''' <summary>
        ''' Runs once, before DetailsClass is first used. It is the only place the shared ReadOnly
        ''' __PatientEntry may be assigned, so the Entry is complete before any instance or other
        ''' shared member of the class can reach it.
        ''' </summary>
        Shared Sub New()
            ' The three delegates are passed by position: the factory for a new patient, the hook
            ' run after creation, then the rule on saving with errors. Their order here must match
            ' the order of the Entry constructor's parameters.
            __PatientEntry = New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).Entry(AddressOf __Patient_CreateNew, AddressOf __Patient_Created, AddressOf __Patient_AllowSaveWithErrors)
            ' Only the read matters here. Touching a shared field of PropertySetProperties makes
            ' the runtime run that type's shared initialization now, inside this shared
            ' constructor, rather than later at the first property lookup.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, Integer).Entry = PropertySetProperties.patientno
        End Sub
#Region "Private Methods"

        ''' <summary>
        ''' Factory handed to the Entry for making a Patient in a given entity set. It passes the
        ''' set straight to Patient's constructor and sets no values itself, so anything a new
        ''' patient needs beyond that constructor is not supplied here.
        ''' </summary>
        Private Shared Function __Patient_CreateNew(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Patient)) As Patient
            Return New Patient(entitySet)
        End Function

        ''' <summary>
        ''' Post-creation hook handed to the Entry. Its body is empty, so creation through the
        ''' factory has no further effect from this class. Code placed here would run on the entity
        ''' the Entry passes in.
        ''' </summary>
        Private Shared Sub __Patient_Created(ByVal entity As Patient)
        End Sub

        ''' <summary>
        ''' Save-with-errors rule handed to the Entry. It ignores its argument and returns False for
        ''' every patient, so the answer never varies with a patient's data or validation state. A
        ''' per-patient rule would have to read the entity argument here.
        ''' </summary>
        Private Shared Function __Patient_AllowSaveWithErrors(ByVal entity As Patient) As Boolean
            Return False
        End Function
#End Region

#Region "Entity Details Properties"

        ''' <summary>
        ''' Shared by all patients. It is set once in the shared constructor and is read-only
        ''' afterwards. Like every field below, it is hidden from the debugger's variable windows.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __PatientEntry As Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).Entry

        ''' <summary>
        ''' Per-instance slot for patientno. Unlike every other numeric storage field below, its
        ''' value type is plain Integer rather than a Nullable, so it cannot hold Nothing. It is
        ''' also the one entry the shared constructor touches through PropertySetProperties.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _patientno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, Integer).Data

        ''' <summary>
        ''' String slots such as this one can hold Nothing as well as an empty string. Code testing
        ''' with Is Nothing sees these as different, while VB's = comparison treats Nothing and ""
        ''' as equal.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _surname As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' givennames is kept alongside separate firstname and middlename slots, and nothing in
        ''' this class keeps them consistent with one another.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _givennames As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _firstname As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _middlename As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _salutation As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _prefname As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' street1 and street2 are two independent lines rather than one multi-line value. The
        ''' mailing, next-of-kin and employer addresses below repeat the same two-line pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _street1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _street2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _suburb As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' The postcode is held as Nullable(Of Short), a range of -32768 to 32767. A value such as
        ''' 4000 fits, but 40000 would overflow. Being numeric, a code written "0800" is stored as
        ''' 800, so any leading zeros must be restored when it is displayed.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _postcode As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _mailingname As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _mailingstreet1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _mailingstreet2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _mailingsuburb As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' Same Nullable(Of Short) type as postcode, with the same range and the same loss of
        ''' leading zeros.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _mailingpostcode As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _phoneh As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _phonew As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _phonem As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _phonef As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _email As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _sex As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' Nothing here means no date is recorded. Reading .Value on a Nullable(Of DateTime) whose
        ''' HasValue is False throws InvalidOperationException, so code using this slot must check
        ''' HasValue first.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _dob As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        ''' <summary>
        ''' Independently nullable like dob. This class enforces no ordering between the two dates.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _death As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        ''' <summary>
        ''' Unlike the postcodes, the identifying numbers (medicareno, dvano, hccpensno) are
        ''' Strings, so leading zeros and any non-digit characters are kept as entered.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _medicareno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' The expiry dates for the Medicare, DVA and concession numbers are nullable independently
        ''' of the numbers they belong to. A number can be present with no expiry, or the reverse.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _medicareexp As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        ''' <summary>
        ''' subnum is a Nullable(Of Short), so it is limited to 32767, and Nothing is distinct from
        ''' 0.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _subnum As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _dvano As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _dvaexp As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _dvacat As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _hccpensno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _hccpensexp As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        ''' <summary>
        ''' ethnicityno and the doctor and health fund numbers below are stored only as nullable
        ''' Integers. This class holds no reference property for them, so nothing here checks that a
        ''' number matches an existing record.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _ethnicityno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Integer)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _occupation As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _usualdoctoruserno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Integer)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _doctorid As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Integer)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _doctorno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Integer)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _healthfundno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Integer)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _fundmember As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _fundupi As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _maritalstatus As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' labourforcestatus and privacycontact are nullable Short codes, so an unset value
        ''' (Nothing) is distinct from a stored 0.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _labourforcestatus As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _privacycontact As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _privacynotes As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' notes through notes5 are five independent String slots rather than a collection, so code
        ''' that joins or searches them has to name each one.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _notes As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _notes2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _notes3 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _notes4 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _notes5 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkinrelationshipno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Integer)).Data

        ''' <summary>
        ''' Next-of-kin details are plain fields of the patient, not a separate related entity.
        ''' nextofkinrelationshipno above is a nullable Integer with no reference property attached.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkin As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkinstreet1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkinstreet2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkinsuburb As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkinpostcode As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _nextofkinphone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' Employer details follow the same flat layout as next of kin: name, two street lines,
        ''' suburb, a Nullable(Of Short) postcode, a phone and a contact, all stored on the patient.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employer As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employerstreet1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employerstreet2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employersuburb As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employerpostcode As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employerphone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _employercontact As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' The photo is a raw byte array. An array is a reference type, so Nothing (no photo) and a
        ''' zero-length array are different values.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _photo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, Byte()).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _firstvisit As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        ''' <summary>
        ''' The create and last-modified fields are ordinary storage slots. Neither the factory nor
        ''' the post-creation hook above assigns them.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _createdate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _createdby As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _lastmodifieddate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of System.DateTime)).Data

        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _lastmodifiedby As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' A three-state flag: True, False or Nothing. In a VB If condition, a Nothing value
        ''' behaves as False, so an inactive patient and one with no flag set take the same branch
        ''' unless HasValue is checked.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _isActive As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Boolean)).Data

        ''' <summary>
        ''' Computed values use EntityComputedProperty rather than EntityStorageProperty. This slot
        ''' holds per-instance state for SummaryName, and this class contains no formula for it.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _SummaryName As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Patient, Patient.DetailsClass, String).Data

        ''' <summary>
        ''' Age is typed plain Integer, so unlike the nullable dob it has no way to report an
        ''' unknown value as Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Age As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Patient, Patient.DetailsClass, Integer).Data

        ''' <summary>
        ''' Many-side navigation: the patient's Allergy entities, held in an
        ''' EntityCollectionProperty slot rather than a storage slot.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Allergies As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Patient, Patient.DetailsClass, Allergy).Data

        ''' <summary>
        ''' Single-valued navigation to one Patient_More entity, held as an EntityReferenceProperty
        ''' rather than as a stored number.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patient_More As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient, Patient.DetailsClass, Patient_More).Data

        ''' <summary>
        ''' Second collection navigation, holding the patient's Medication entities in the same way
        ''' as Allergies.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute([System].Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Medications As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Patient, Patient.DetailsClass, Medication).Data
#End Region

#Region "Main Entity Constructor"

        ''' <summary>
        ''' Parameterless constructor that leaves all setup to EntityDetails. __PatientEntry is
        ''' already in place when this runs, because the shared constructor finishes before any
        ''' instance is created.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region "Public Members"


        ''' <summary>
        ''' Shadows hides the base member of the same name and returns the same object as
        ''' MyBase.Commands, declared with the concrete generic type for Patient. Because Shadows
        ''' does not override, a call made through a variable typed as the base class reaches the
        ''' base member instead.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Patient, Patient.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property


        ''' <summary>
        ''' Same pattern as Commands: the base value, re-exposed under the concrete EntityMethodSet
        ''' type for Patient.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Patient, Patient.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property


        ''' <summary>
        ''' Returns the base object typed as the nested PropertySet below. This is what gives
        ''' callers named accessors such as Properties.surname without a cast of their own.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Patient.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
#End Region


        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Partial Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Patient, Patient.DetailsClass)


            ''' <summary>
            ''' Each accessor asks the base set for the entry keyed by the matching
            ''' PropertySetProperties member, then narrows it with TryCast. If the stored item is
            ''' not exactly this generic type, for example if its value type were Nullable(Of
            ''' Integer) rather than Integer, the getter returns Nothing instead of throwing.
            ''' </summary>
            Public ReadOnly Property patientno() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.patientno), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, Integer))
                End Get
            End Property


            ''' <summary>
            ''' The String accessors follow the same pattern. The value type in the TryCast must
            ''' stay identical to the field's type above (String here), or the getter yields
            ''' Nothing.
            ''' </summary>
            Public ReadOnly Property surname() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.surname), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property givennames() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.givennames), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property firstname() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.firstname), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property middlename() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.middlename), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property salutation() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.salutation), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property prefname() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.prefname), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            ''' <summary>
            ''' The address-line accessors differ only in the PropertySetProperties key. Pairing a
            ''' getter with the wrong key would still compile and return another column's entry.
            ''' </summary>
            Public ReadOnly Property street1() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.street1), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property street2() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.street2), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property suburb() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.suburb), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            ''' <summary>
            ''' The value type here is Nullable(Of Short), matching _postcode. Casting to Short or
            ''' to Nullable(Of Integer) would not match the stored entry, so the getter would return
            ''' Nothing.
            ''' </summary>
            Public ReadOnly Property postcode() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.postcode), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property


            Public ReadOnly Property mailingname() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.mailingname), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property mailingstreet1() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.mailingstreet1), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property mailingstreet2() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.mailingstreet2), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            Public ReadOnly Property mailingsuburb() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.mailingsuburb), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, String))
                End Get
            End Property


            ''' <summary>
            ''' Same Nullable(Of Short) value type as the mailingpostcode field. The key and the
            ''' cast type must both change together if that field's type ever changes.
            ''' </summary>
            Public ReadOnly Property mailingpostcode() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.mailingpostcode), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, Patient.DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property

            ''' <summary>
            ''' Parameterless constructor that defers to EntityPropertySet. The accessors above keep
            ''' no state of their own and read everything through GetItem on each call.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
        End Class
    End Class
#End Region
End Class
