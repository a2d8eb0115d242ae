''' <summary>
''' Entity for one medication record. Every public property keeps its value in
''' DetailsClass storage, not in a field. The class itself only wires each property to its
''' shared entry.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class Medication
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Medication, Medication.DetailsClass)

    ''' <summary>
    ''' DebuggerNonUserCode marks this constructor as non-user code, so a debugger set to step only
    ''' through user code passes over it. Every property of Medication carries the same attribute,
    ''' so stepping into a property access also skips the EntityDetails plumbing behind it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
        ' Builds an instance not attached to any entity set. The same details initialization
        ' as the one-argument constructor still runs, because this call goes through it.
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Both ways of building a Medication end up here. The parameterless constructor passes
    ''' Nothing, and the shared factory __Medication_CreateNew passes the set the framework
    ''' supplies, so Initialize runs once for each new Medication either way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Medication))
        ' VB allows a base constructor call only as the first statement of a constructor, which
        ' fixes this order. entitySet goes to the base unchanged, Nothing included.
        MyBase.New(entitySet)
        ' Must run after MyBase.New. Every property getter and setter goes through
        ' EntityDetails for this instance, so no property should be touched before Initialize
        ' has attached the details.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    ''' Typed as IApplication over the application's DataWorkspace type. There is no setter and no
    ''' cached copy, so each read returns whatever Application.Current is at that moment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            ' Always the running application's object, whatever entity set or workspace this
            ' instance belongs to.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Computed on every read, not stored, so it follows whatever entity set Details reports at
    ''' that moment. Unlike Application, the result depends on this particular instance.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Walks from the entity set to its data service and on to that service's
            ' workspace. If Details.EntitySet is Nothing the chain throws
            ' NullReferenceException. DirectCast throws InvalidCastException if the workspace
            ' is not the application's DataWorkspace type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' A plain Integer, unlike UserNo and DoctorNo, so it cannot hold Nothing. The shared entry
    ''' used here names _MedicationNo_GetImplementationValue and
    ''' _MedicationNo_SetImplementationValue, which move the value to and from
    ''' IImplementation.MedicationNo with no conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property MedicationNo() As Integer
        Get
            ' Values are not kept in fields of Medication. Each accessor reads and writes
            ' through EntityDetails, keyed by the matching shared entry in
            ' PropertySetProperties. The type argument given to GetValue and SetValue must
            ' equal that entry's type, here Integer.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of Integer)(Me, Medication.DetailsClass.PropertySetProperties.MedicationNo)
        End Get
        Set(ByVal value As Integer)
            ' The value goes to EntityDetails.SetValue rather than straight to the implementation,
            ' so the read-only check, validator and change hook registered with the MedicationNo
            ' entry are the ones in play. For this property those return False or do nothing.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of Integer)(Me, Medication.DetailsClass.PropertySetProperties.MedicationNo, value)
        End Set
    End Property

    ''' <summary>
    ''' Integer? appears in both accessors' type arguments, in the UserNo entry, in the _UserNo
    ''' field and in IImplementation.UserNo. These must change together if the property's type
    ''' changes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property UserNo() As Integer?
        Get
            ' Integer? may be Nothing, so callers must handle a record with no user number.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of Integer?)(Me, Medication.DetailsClass.PropertySetProperties.UserNo)
        End Get
        Set(ByVal value As Integer?)
            ' Nothing is accepted at this layer. _UserNo_ComputeIsReadOnly returns False and
            ' _UserNo_Validate adds no results, so no check here blocks clearing the number.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of Integer?)(Me, Medication.DetailsClass.PropertySetProperties.UserNo, value)
        End Set
    End Property

    ''' <summary>
    ''' Same shape as UserNo: an Integer? carried through _DoctorNo_GetImplementationValue and
    ''' _DoctorNo_SetImplementationValue to IImplementation.DoctorNo with no conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property DoctorNo() As Integer?
        Get
            ' Integer? may be Nothing, so a record need not name a doctor.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of Integer?)(Me, Medication.DetailsClass.PropertySetProperties.DoctorNo)
        End Get
        Set(ByVal value As Integer?)
            ' No range check is made on the number. 0, a negative value and Nothing are all
            ' accepted by this entry's empty validator and written unchanged by
            ' _DoctorNo_SetImplementationValue.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of Integer?)(Me, Medication.DetailsClass.PropertySetProperties.DoctorNo, value)
        End Set
    End Property

    ''' <summary>
    ''' DateTime appears in the getter and setter type arguments, the PrescribedDate entry, the
    ''' _PrescribedDate field and IImplementation.PrescribedDate, and all of these must agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property PrescribedDate() As DateTime
        Get
            ' A plain DateTime cannot be Nothing, unlike the nullable numbers above.
            ' Assignments go through the truncating implementation setter in
            ' PropertySetProperties.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of DateTime)(Me, Medication.DetailsClass.PropertySetProperties.PrescribedDate)
        End Get
        Set(ByVal value As DateTime)
            ' As a non-nullable DateTime, this setter cannot clear the date. An assignment can
            ' only replace it with another DateTime, which _PrescribedDate_SetImplementationValue
            ' truncates before storing.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of DateTime)(Me, Medication.DetailsClass.PropertySetProperties.PrescribedDate, value)
        End Set
    End Property

    ''' <summary>
    ''' In VB an If test on a Boolean? that is Nothing takes the False branch, so code that must
    ''' tell an unset flag from False should check HasValue first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property PrescriptionRequired() As Boolean?
        Get
            ' Boolean? has three states. Nothing is a separate state from False and is stored
            ' as Nothing, not collapsed to False.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of Boolean?)(Me, Medication.DetailsClass.PropertySetProperties.PrescriptionRequired)
        End Get
        Set(ByVal value As Boolean?)
            ' _PrescriptionRequired_Validate adds no rule demanding a value, so True, False and
            ' Nothing are all accepted here.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of Boolean?)(Me, Medication.DetailsClass.PropertySetProperties.PrescriptionRequired, value)
        End Set
    End Property

    ''' <summary>
    ''' Neither accessor applies trimming, casing or a length limit. The text read back is exactly
    ''' what _MedicationName_GetImplementationValue returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property MedicationName() As String
        Get
            ' No rules are added for this string: _MedicationName_Validate is empty, so
            ' Nothing and the empty string both pass this layer.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationName)
        End Get
        Set(ByVal value As String)
            ' The five String properties use entries of one type, so naming another String entry
            ' here, such as MedicationForm, would still compile and write that other property
            ' instead. Each setter must name its own entry.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationName, value)
        End Set
    End Property

    ''' <summary>
    ''' Same hooks as MedicationName: _MedicationForm_ComputeIsReadOnly returns False, and the
    ''' validator and change hook are empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property MedicationForm() As String
        Get
            ' Returns whatever the implementation holds, Nothing included. No default text is put
            ' in its place.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationForm)
        End Get
        Set(ByVal value As String)
            ' Because _MedicationForm_Validate is empty, no string, whether empty or Nothing, is
            ' rejected at this layer.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationForm, value)
        End Set
    End Property

    ''' <summary>
    ''' Held as one string. Nothing in this class splits it into an amount and a unit or parses it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property MedicationStrength() As String
        Get
            ' Read through the MedicationStrength entry, whose implementation getter returns
            ' IImplementation.MedicationStrength as stored.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationStrength)
        End Get
        Set(ByVal value As String)
            ' _MedicationStrength_OnValueChanged is empty, so setting strength updates no other
            ' property of this entity.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationStrength, value)
        End Set
    End Property

    ''' <summary>
    ''' As strings, quantities compare by character rather than by amount. Under ordinal comparison
    ''' "10" sorts before "9", because the character 1 precedes the character 9.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property MedicationQuantity() As String
        Get
            ' Quantity is kept as text, not a number. No parsing or range check happens in
            ' this class.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationQuantity)
        End Get
        Set(ByVal value As String)
            ' Any text is stored as given: "ten", "" and "10" are equally acceptable to this
            ' layer.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationQuantity, value)
        End Set
    End Property

    ''' <summary>
    ''' Free text, reached through the MedicationDosage entry and IImplementation.MedicationDosage
    ''' with no conversion either way.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property MedicationDosage() As String
        Get
            ' When the implementation holds Nothing, Nothing is returned, so callers that format
            ' dosage text must handle that case themselves.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationDosage)
        End Get
        Set(ByVal value As String)
            ' MedicationDosage and MedicationQuantity share the String entry type, so swapping
            ' their entries here would still compile and silently cross the two properties.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of String)(Me, Medication.DetailsClass.PropertySetProperties.MedicationDosage, value)
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so the getter yields True or False and there is no unset state to test for.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property Previous() As Boolean
        Get
            ' Unlike PrescriptionRequired, this flag is a plain Boolean and cannot be Nothing.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of Boolean)(Me, Medication.DetailsClass.PropertySetProperties.Previous)
        End Get
        Set(ByVal value As Boolean)
            ' _Previous_SetImplementationValue writes the value unchanged, and the empty
            ' _Previous_OnValueChanged means no other property reacts to the change.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of Boolean)(Me, Medication.DetailsClass.PropertySetProperties.Previous, value)
        End Set
    End Property

    ''' <summary>
    ''' The one property typed as an entity and the one registered with an EntityReferenceProperty
    ''' entry. The other eleven properties use EntityStorageProperty entries.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property patient() As Global.LightSwitchApplication.Patient
        Get
            ' Holds the linked Patient entity itself, not a key. It goes through the reference
            ' entry, whose storage is the _patient reference Data field rather than a storage
            ' field.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).GetValue(Of Global.LightSwitchApplication.Patient)(Me, Medication.DetailsClass.PropertySetProperties.patient)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.Patient)
            ' Assigning Nothing meets no check in this class: _patient_ComputeIsReadOnly returns
            ' False and _patient_Validate adds no rule requiring a Patient.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).SetValue(Of Global.LightSwitchApplication.Patient)(Me, Medication.DetailsClass.PropertySetProperties.patient, value)
        End Set
    End Property

    ''' <summary>
    ''' Per-instance storage and metadata for one Medication. The Data fields hold each
    ''' property's state for this instance, while the shared entries in PropertySetProperties
    ''' describe the properties once for all instances.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),
     System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass, Medication.DetailsClass.IImplementation, Medication.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Medication, Medication.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Medication, Medication.DetailsClass))

        ''' <summary>
        ''' Assigned once in the shared constructor. It holds the creation and save hooks that
        ''' apply to every Medication.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __MedicationEntry As Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).Entry
        ''' <summary>
        ''' Each Data field is reached by exactly one stub in PropertySetProperties. The field's
        ''' type argument must match the type of the property it backs.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _MedicationNo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer).Data
        ''' <summary>
        ''' Backs UserNo. The Integer? type argument matches the callback type in _UserNo_Stub; with
        ''' a different type here, that stub's call would no longer line up with its callback.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _UserNo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Data
        ''' <summary>
        ''' Instance field, so each DetailsClass object holds its own DoctorNo state while the
        ''' DoctorNo entry is shared by all. _DoctorNo_Stub is what joins the two.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _DoctorNo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Data
        ''' <summary>
        ''' Backs PrescribedDate. The truncation happens in _PrescribedDate_SetImplementationValue,
        ''' which writes the implementation, not this field.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _PrescribedDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime).Data
        ''' <summary>
        ''' Boolean? here but plain Boolean for _Previous. _PrescriptionRequired_Stub and
        ''' _Previous_Stub each depend on their field keeping its own type.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _PrescriptionRequired As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?).Data
        ''' <summary>
        ''' First of five String slots. Because they share one type, only the stub that hands each
        ''' one over decides which property it belongs to.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _MedicationName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data
        ''' <summary>
        ''' Reached only from _MedicationForm_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _MedicationForm As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data
        ''' <summary>
        ''' Paired with _MedicationStrength_Stub, so renaming the field means editing that stub as
        ''' well.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _MedicationStrength As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data
        ''' <summary>
        ''' Holds this instance's state for MedicationQuantity and is shared with no other property.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _MedicationQuantity As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data
        ''' <summary>
        ''' Last of the String slots, reached from _MedicationDosage_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _MedicationDosage As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data
        ''' <summary>
        ''' Plain Boolean, matching the Previous entry and IImplementation.Previous.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Previous As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean).Data
        ''' <summary>
        ''' Reference storage, not value storage; it pairs with the EntityReferenceProperty
        ''' entry for patient.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _patient As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient).Data

        ''' <summary>
        ''' As an explicit shared constructor, this runs once, before any shared member of
        ''' DetailsClass is used or any DetailsClass instance is created. That guarantees
        ''' __MedicationEntry is set before any of the hooks it holds can be needed.
        ''' </summary>
        Shared Sub New()
            ' Registers the three type-level hooks in the order the Entry constructor expects.
            ' These are the factory that builds a Medication for a given entity set, the hook
            ' run after creation, and the rule for saving while validation errors exist.
            __MedicationEntry = New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Medication, Medication.DetailsClass).Entry(
                New Func(Of Microsoft.LightSwitch.Framework.EntitySet(Of Medication), Medication)(AddressOf __Medication_CreateNew),
                New Action(Of Medication)(AddressOf __Medication_Created),
                New Func(Of Medication, Boolean)(AddressOf __Medication_AllowSaveWithErrors))
            ' Reading one shared field of PropertySetProperties makes that class run its
            ' shared initializers here. As a result, every property entry exists by the time
            ' this static constructor finishes, instead of at some later first access.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer).Entry = Medication.DetailsClass.PropertySetProperties.MedicationNo
        End Sub

        ''' <summary>
        ''' The factory the framework calls with the target entity set. It uses the one-argument
        ''' constructor, so details are initialized as for any other instance.
        ''' </summary>
        Private Shared Function __Medication_CreateNew(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Medication)) As Medication
            ' The set is passed straight to the one-argument constructor, so a Medication built by
            ' the factory starts with the entity set the framework chose.
            Return New Medication(entitySet)
        End Function

        ''' <summary>
        ''' Empty, so no values are assigned here when a Medication is created.
        ''' </summary>
        Private Shared Sub __Medication_Created(ByVal entity As Medication)
        End Sub

        ''' <summary>
        ''' Returns False for every entity, so this type never opts into being saved while it
        ''' has validation errors.
        ''' </summary>
        Private Shared Function __Medication_AllowSaveWithErrors(ByVal entity As Medication) As Boolean
            ' The entity argument is not read, so the answer is the same for every Medication
            ' whatever its values.
            Return False
        End Function

        ''' <summary>
        ''' Empty parameterless constructor. Nothing is set up per instance here, so the Data fields
        ''' start at their default values.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows only narrows the return type to this entity's command set; the object
        ''' returned is the one MyBase holds.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Medication, Medication.DetailsClass)
            Get
                ' Shadows hides the base member by name only. Code holding this object as the base
                ' EntityDetails type still calls the base Commands, which returns the same object
                ' in any case.
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' A typed pass-through like Commands. EntityMethodSet for Medication is the last type
        ''' argument given to the base class, and it matches this return type.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Medication, Medication.DetailsClass)
            Get
                ' Returns the base's object unchanged; no method is added in this class.
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Narrowed to PropertySet, so callers get the typed accessors below without casting.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Medication.DetailsClass.PropertySet
            Get
                ' PropertySet is the fourth type argument given to the base class, matching this
                ' narrower return type.
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view of the registered properties. Each accessor fetches the item for one
        ''' shared entry and casts it to that property's kind.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),
         System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Medication, Medication.DetailsClass)

            ''' <summary>
            ''' No state of its own. Every accessor below defers to the base GetItem, keyed by a
            ''' shared entry.
            ''' </summary>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Returns the property object registered for MedicationNo, not the property's value.
            ''' The shared MedicationNo entry is the key that GetItem looks up.
            ''' </summary>
            Public ReadOnly Property MedicationNo() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer)
                Get
                    ' TryCast yields Nothing rather than throwing if the item registered for
                    ' this entry is not an EntityStorageProperty of Integer.
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.MedicationNo), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer))
                End Get
            End Property

            ''' <summary>
            ''' The Integer? form is a different generic type from the Integer form, so an object
            ''' registered for UserNo would not pass a TryCast to the Integer form. The cast target
            ''' here must match the entry's type.
            ''' </summary>
            Public ReadOnly Property UserNo() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.UserNo), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?))
                End Get
            End Property

            ''' <summary>
            ''' Same key-and-cast pattern as UserNo, keyed by the DoctorNo entry.
            ''' </summary>
            Public ReadOnly Property DoctorNo() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.DoctorNo), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?))
                End Get
            End Property

            ''' <summary>
            ''' Keyed by the PrescribedDate entry. The DateTime form named in the cast must stay the
            ''' same as that entry's type argument.
            ''' </summary>
            Public ReadOnly Property PrescribedDate() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.PrescribedDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime))
                End Get
            End Property

            ''' <summary>
            ''' Cast to the Boolean? form; the plain Boolean form is used only by Previous.
            ''' </summary>
            Public ReadOnly Property PrescriptionRequired() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.PrescriptionRequired), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?))
                End Get
            End Property

            ''' <summary>
            ''' First of five accessors that cast to the same String form. The only part that tells
            ''' them apart is the entry each one passes to GetItem.
            ''' </summary>
            Public ReadOnly Property MedicationName() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.MedicationName), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property MedicationForm() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.MedicationForm), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property MedicationStrength() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.MedicationStrength), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property MedicationQuantity() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.MedicationQuantity), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Passing MedicationQuantity's entry here would still compile and return the wrong
            ''' property object, since both use the String form.
            ''' </summary>
            Public ReadOnly Property MedicationDosage() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.MedicationDosage), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Cast to the plain Boolean form, unlike PrescriptionRequired's Boolean? form.
            ''' </summary>
            Public ReadOnly Property Previous() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean)
                Get
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.Previous), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean))
                End Get
            End Property

            Public ReadOnly Property patient() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient)
                Get
                    ' Cast to EntityReferenceProperty, not EntityStorageProperty, because
                    ' patient is registered through a reference entry.
                    Return TryCast(MyBase.GetItem(Medication.DetailsClass.PropertySetProperties.patient), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' One shared entry per property, built once for the type. Each entry bundles, in a
        ''' fixed order, the property name, the stub that reaches its Data field, the read-only
        ''' check, the validator, the implementation getter and setter, and the change hook.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
         System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' The first entry declared, and the one the DetailsClass shared constructor reads to
            ''' force this class's shared initializers to run. Moving or renaming it means changing
            ''' that read too. The name is given as plain text, so renaming the VB property leaves
            ''' "MedicationNo" here unchanged unless it is edited as well.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MedicationNo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer).Entry(
                    "MedicationNo",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer).Data)(AddressOf _MedicationNo_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _MedicationNo_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _MedicationNo_Validate),
                    New Func(Of Medication.DetailsClass, Integer)(AddressOf _MedicationNo_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, Integer)(AddressOf _MedicationNo_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _MedicationNo_OnValueChanged))

            ''' <summary>
            ''' The getter and setter delegates are built over Integer?, matching the entry's third
            ''' type argument and IImplementation.UserNo.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly UserNo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Entry(
                    "UserNo",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Data)(AddressOf _UserNo_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _UserNo_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _UserNo_Validate),
                    New Func(Of Medication.DetailsClass, Integer?)(AddressOf _UserNo_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, Integer?)(AddressOf _UserNo_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _UserNo_OnValueChanged))

            ''' <summary>
            ''' Shared ReadOnly, so one entry object serves every Medication. The per-instance state
            ''' lives in the _DoctorNo field that _DoctorNo_Stub hands over.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly DoctorNo As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Entry(
                    "DoctorNo",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Data)(AddressOf _DoctorNo_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _DoctorNo_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _DoctorNo_Validate),
                    New Func(Of Medication.DetailsClass, Integer?)(AddressOf _DoctorNo_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, Integer?)(AddressOf _DoctorNo_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _DoctorNo_OnValueChanged))

            ''' <summary>
            ''' The setter delegate here, _PrescribedDate_SetImplementationValue, is where
            ''' truncation happens. An entry built with a setter that only assigned the value would
            ''' let untruncated DateTime values reach the implementation.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly PrescribedDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime).Entry(
                    "PrescribedDate",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime).Data)(AddressOf _PrescribedDate_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _PrescribedDate_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _PrescribedDate_Validate),
                    New Func(Of Medication.DetailsClass, DateTime)(AddressOf _PrescribedDate_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, DateTime)(AddressOf _PrescribedDate_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _PrescribedDate_OnValueChanged))

            ''' <summary>
            ''' Registered with Boolean? delegates throughout, so Nothing can travel from the
            ''' accessor all the way to IImplementation.PrescriptionRequired.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly PrescriptionRequired As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?).Entry(
                    "PrescriptionRequired",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?).Data)(AddressOf _PrescriptionRequired_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _PrescriptionRequired_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _PrescriptionRequired_Validate),
                    New Func(Of Medication.DetailsClass, Boolean?)(AddressOf _PrescriptionRequired_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, Boolean?)(AddressOf _PrescriptionRequired_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _PrescriptionRequired_OnValueChanged))

            ''' <summary>
            ''' Built only from the _MedicationName_ delegates. Since four other entries share the
            ''' String type, a delegate taken from another String property would bind here without
            ''' any error.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MedicationName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry(
                    "MedicationName",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data)(AddressOf _MedicationName_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _MedicationName_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _MedicationName_Validate),
                    New Func(Of Medication.DetailsClass, String)(AddressOf _MedicationName_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, String)(AddressOf _MedicationName_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _MedicationName_OnValueChanged))

            ''' <summary>
            ''' The property name is given as the plain string "MedicationForm", so renaming the VB
            ''' property leaves this text unchanged unless it is edited too.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MedicationForm As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry(
                    "MedicationForm",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data)(AddressOf _MedicationForm_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _MedicationForm_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _MedicationForm_Validate),
                    New Func(Of Medication.DetailsClass, String)(AddressOf _MedicationForm_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, String)(AddressOf _MedicationForm_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _MedicationForm_OnValueChanged))

            ''' <summary>
            ''' Same seven-argument shape as the other storage entries, with every delegate taken
            ''' from the _MedicationStrength_ group.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MedicationStrength As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry(
                    "MedicationStrength",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data)(AddressOf _MedicationStrength_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _MedicationStrength_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _MedicationStrength_Validate),
                    New Func(Of Medication.DetailsClass, String)(AddressOf _MedicationStrength_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, String)(AddressOf _MedicationStrength_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _MedicationStrength_OnValueChanged))

            ''' <summary>
            ''' The _MedicationQuantity_ delegates keep the value as String from end to end; no
            ''' conversion to a number happens anywhere in this entry.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MedicationQuantity As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry(
                    "MedicationQuantity",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data)(AddressOf _MedicationQuantity_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _MedicationQuantity_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _MedicationQuantity_Validate),
                    New Func(Of Medication.DetailsClass, String)(AddressOf _MedicationQuantity_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, String)(AddressOf _MedicationQuantity_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _MedicationQuantity_OnValueChanged))

            ''' <summary>
            ''' Built from the _MedicationDosage_ delegates. Its String type is shared with
            ''' MedicationQuantity, so nothing but the names keeps the two entries apart.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly MedicationDosage As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Entry(
                    "MedicationDosage",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data)(AddressOf _MedicationDosage_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _MedicationDosage_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _MedicationDosage_Validate),
                    New Func(Of Medication.DetailsClass, String)(AddressOf _MedicationDosage_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, String)(AddressOf _MedicationDosage_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _MedicationDosage_OnValueChanged))

            ''' <summary>
            ''' Seven arguments, like every storage entry here, against nine for the patient entry
            ''' that follows.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Previous As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean).Entry(
                    "Previous",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean).Data)(AddressOf _Previous_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _Previous_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Previous_Validate),
                    New Func(Of Medication.DetailsClass, Boolean)(AddressOf _Previous_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, Boolean)(AddressOf _Previous_SetImplementationValue),
                    New Action(Of Medication)(AddressOf _Previous_OnValueChanged))

            ''' <summary>
            ''' The reference entry takes two delegates the storage entries lack. One returns
            ''' the raw implementation object and one refreshes the navigation value.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly patient As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient).Entry(
                    "patient",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient).Data)(AddressOf _patient_Stub),
                    New Func(Of Medication, Boolean)(AddressOf _patient_ComputeIsReadOnly),
                    New Action(Of Medication, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _patient_Validate),
                    New Func(Of Medication.DetailsClass, Microsoft.LightSwitch.Internal.IEntityImplementation)(AddressOf _patient_GetCoreImplementationValue),
                    New Func(Of Medication.DetailsClass, Global.LightSwitchApplication.Patient)(AddressOf _patient_GetImplementationValue),
                    New Action(Of Medication.DetailsClass, Global.LightSwitchApplication.Patient)(AddressOf _patient_SetImplementationValue),
                    New Action(Of Medication.DetailsClass)(AddressOf _patient_Refresh),
                    New Action(Of Medication)(AddressOf _patient_OnValueChanged))

            ''' <summary>
            ''' Empty instance constructor. Every member of this class is shared, so an instance
            ''' carries no data.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Hands the framework the _MedicationNo field of the given details object together
            ''' with the state sf. A stub paired with another property's field would make two
            ''' properties share one slot.
            ''' </summary>
            Private Shared Sub _MedicationNo_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                ' The stub only hands over d._MedicationNo. It neither reads nor changes the
                ' field's contents itself, and sf is passed along untouched.
                c.Invoke(d, d._MedicationNo, sf)
            End Sub

            ''' <summary>
            ''' Always False, so this check never makes the property read-only.
            ''' </summary>
            Private Shared Function _MedicationNo_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                ' The entity e is not consulted, so no value held by the record can make
                ' MedicationNo read-only through this check.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no validation rules are added for MedicationNo here.
            ''' </summary>
            Private Shared Sub _MedicationNo_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the backing implementation directly with no conversion.
            ''' </summary>
            Private Shared Function _MedicationNo_GetImplementationValue(ByVal d As Medication.DetailsClass) As Integer
                Return d.ImplementationEntity.MedicationNo
            End Function

            ''' <summary>
            ''' Writes to the backing implementation unchanged; only PrescribedDate alters its
            ''' value on the way in.
            ''' </summary>
            Private Shared Sub _MedicationNo_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As Integer)
                ' Only the implementation is written here. The read-only check and validator are
                ' separate delegates in the entry and are not called from this method.
                d.ImplementationEntity.MedicationNo = v
            End Sub

            ''' <summary>
            ''' Empty, so a change to MedicationNo triggers no further work on the entity.
            ''' </summary>
            Private Shared Sub _MedicationNo_OnValueChanged(ByVal e As Medication)
            End Sub

            ''' <summary>
            ''' Same pattern as _MedicationNo_Stub, but for _UserNo. The callback is typed for the
            ''' Integer? Data type, matching the field.
            ''' </summary>
            Private Shared Sub _UserNo_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._UserNo, sf)
            End Sub

            ''' <summary>
            ''' UserNo stays editable whatever the entity holds, since e is ignored.
            ''' </summary>
            Private Shared Function _UserNo_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no rule is added for UserNo and Nothing or any integer passes.
            ''' </summary>
            Private Shared Sub _UserNo_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns Nothing when the implementation holds no number; no fallback value is
            ''' substituted.
            ''' </summary>
            Private Shared Function _UserNo_GetImplementationValue(ByVal d As Medication.DetailsClass) As Integer?
                Return d.ImplementationEntity.UserNo
            End Function

            Private Shared Sub _UserNo_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As Integer?)
                ' Nothing is written through as Nothing; the nullable value is not unwrapped.
                d.ImplementationEntity.UserNo = v
            End Sub

            Private Shared Sub _UserNo_OnValueChanged(ByVal e As Medication)
            End Sub

            ''' <summary>
            ''' Hands over _DoctorNo only. Pairing this stub with _UserNo, the other Integer? field,
            ''' would still compile and make the two properties share one slot.
            ''' </summary>
            Private Shared Sub _DoctorNo_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Integer?).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._DoctorNo, sf)
            End Sub

            Private Shared Function _DoctorNo_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no rule relates DoctorNo to any other property here.
            ''' </summary>
            Private Shared Sub _DoctorNo_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _DoctorNo_GetImplementationValue(ByVal d As Medication.DetailsClass) As Integer?
                Return d.ImplementationEntity.DoctorNo
            End Function

            Private Shared Sub _DoctorNo_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As Integer?)
                ' v is stored unchanged, unlike in the PrescribedDate setter.
                d.ImplementationEntity.DoctorNo = v
            End Sub

            Private Shared Sub _DoctorNo_OnValueChanged(ByVal e As Medication)
            End Sub

            ''' <summary>
            ''' Hands over _PrescribedDate. The truncation belongs to the implementation setter, so
            ''' this stub matches all the others.
            ''' </summary>
            Private Shared Sub _PrescribedDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, DateTime).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._PrescribedDate, sf)
            End Sub

            Private Shared Function _PrescribedDate_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no earliest or latest date is enforced here and any DateTime the setter
            ''' receives is valid at this layer.
            ''' </summary>
            Private Shared Sub _PrescribedDate_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' No truncation on read; the stored value is returned as it is.
            ''' </summary>
            Private Shared Function _PrescribedDate_GetImplementationValue(ByVal d As Medication.DetailsClass) As DateTime
                Return d.ImplementationEntity.PrescribedDate
            End Function

            Private Shared Sub _PrescribedDate_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As DateTime)
                ' The value passes through TruncateDate before it reaches the implementation,
                ' so reading PrescribedDate back can give a different DateTime than the one
                ' assigned. Code that compares against what it just set should compare against
                ' the read-back value.
                d.ImplementationEntity.PrescribedDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of Medication, Medication.DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' Empty, so changing the date triggers nothing further in this class.
            ''' </summary>
            Private Shared Sub _PrescribedDate_OnValueChanged(ByVal e As Medication)
            End Sub

            Private Shared Sub _PrescriptionRequired_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean?).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._PrescriptionRequired, sf)
            End Sub

            Private Shared Function _PrescriptionRequired_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no rule requires the flag to be set and Nothing passes.
            ''' </summary>
            Private Shared Sub _PrescriptionRequired_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _PrescriptionRequired_GetImplementationValue(ByVal d As Medication.DetailsClass) As Boolean?
                Return d.ImplementationEntity.PrescriptionRequired
            End Function

            ''' <summary>
            ''' Nothing is passed through as Nothing, keeping the three-state value intact.
            ''' </summary>
            Private Shared Sub _PrescriptionRequired_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As Boolean?)
                d.ImplementationEntity.PrescriptionRequired = v
            End Sub

            Private Shared Sub _PrescriptionRequired_OnValueChanged(ByVal e As Medication)
            End Sub

            ''' <summary>
            ''' Hands over _MedicationName. The String callback type would equally accept any of the
            ''' other four String fields, so the field named here is what ties this slot to
            ''' MedicationName.
            ''' </summary>
            Private Shared Sub _MedicationName_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._MedicationName, sf)
            End Sub

            Private Shared Function _MedicationName_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            Private Shared Sub _MedicationName_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _MedicationName_GetImplementationValue(ByVal d As Medication.DetailsClass) As String
                Return d.ImplementationEntity.MedicationName
            End Function

            Private Shared Sub _MedicationName_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As String)
                ' The string is written as given, with no trimming on the way in.
                d.ImplementationEntity.MedicationName = v
            End Sub

            Private Shared Sub _MedicationName_OnValueChanged(ByVal e As Medication)
            End Sub

            Private Shared Sub _MedicationForm_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._MedicationForm, sf)
            End Sub

            ''' <summary>
            ''' MedicationForm stays editable for every entity, since e is ignored.
            ''' </summary>
            Private Shared Function _MedicationForm_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so form text is not limited to any set of choices here.
            ''' </summary>
            Private Shared Sub _MedicationForm_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _MedicationForm_GetImplementationValue(ByVal d As Medication.DetailsClass) As String
                Return d.ImplementationEntity.MedicationForm
            End Function

            Private Shared Sub _MedicationForm_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As String)
                d.ImplementationEntity.MedicationForm = v
            End Sub

            Private Shared Sub _MedicationForm_OnValueChanged(ByVal e As Medication)
            End Sub

            Private Shared Sub _MedicationStrength_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._MedicationStrength, sf)
            End Sub

            Private Shared Function _MedicationStrength_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no format rule for strength text is applied.
            ''' </summary>
            Private Shared Sub _MedicationStrength_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _MedicationStrength_GetImplementationValue(ByVal d As Medication.DetailsClass) As String
                Return d.ImplementationEntity.MedicationStrength
            End Function

            Private Shared Sub _MedicationStrength_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As String)
                d.ImplementationEntity.MedicationStrength = v
            End Sub

            Private Shared Sub _MedicationStrength_OnValueChanged(ByVal e As Medication)
            End Sub

            Private Shared Sub _MedicationQuantity_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._MedicationQuantity, sf)
            End Sub

            Private Shared Function _MedicationQuantity_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so text that is not a number is not rejected.
            ''' </summary>
            Private Shared Sub _MedicationQuantity_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _MedicationQuantity_GetImplementationValue(ByVal d As Medication.DetailsClass) As String
                ' Returns the text as stored, not a parsed count.
                Return d.ImplementationEntity.MedicationQuantity
            End Function

            Private Shared Sub _MedicationQuantity_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As String)
                d.ImplementationEntity.MedicationQuantity = v
            End Sub

            Private Shared Sub _MedicationQuantity_OnValueChanged(ByVal e As Medication)
            End Sub

            Private Shared Sub _MedicationDosage_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, String).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._MedicationDosage, sf)
            End Sub

            Private Shared Function _MedicationDosage_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no rule ties dosage to quantity or strength.
            ''' </summary>
            Private Shared Sub _MedicationDosage_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _MedicationDosage_GetImplementationValue(ByVal d As Medication.DetailsClass) As String
                Return d.ImplementationEntity.MedicationDosage
            End Function

            Private Shared Sub _MedicationDosage_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As String)
                d.ImplementationEntity.MedicationDosage = v
            End Sub

            Private Shared Sub _MedicationDosage_OnValueChanged(ByVal e As Medication)
            End Sub

            ''' <summary>
            ''' Hands over _Previous, the only plain Boolean slot.
            ''' </summary>
            Private Shared Sub _Previous_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Medication, Medication.DetailsClass, Boolean).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Previous, sf)
            End Sub

            Private Shared Function _Previous_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so a plain Boolean has nothing checked at this layer.
            ''' </summary>
            Private Shared Sub _Previous_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Previous_GetImplementationValue(ByVal d As Medication.DetailsClass) As Boolean
                Return d.ImplementationEntity.Previous
            End Function

            Private Shared Sub _Previous_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As Boolean)
                d.ImplementationEntity.Previous = v
            End Sub

            ''' <summary>
            ''' Empty, so toggling Previous changes no other property.
            ''' </summary>
            Private Shared Sub _Previous_OnValueChanged(ByVal e As Medication)
            End Sub

            ''' <summary>
            ''' Unlike the storage stubs, the callback here is typed for EntityReferenceProperty
            ''' Data, matching the _patient field.
            ''' </summary>
            Private Shared Sub _patient_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Medication.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Medication, Medication.DetailsClass, Global.LightSwitchApplication.Patient).Data), ByVal d As Medication.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._patient, sf)
            End Sub

            ''' <summary>
            ''' Returns False, so the link to a Patient can be reassigned on any Medication.
            ''' </summary>
            Private Shared Function _patient_ComputeIsReadOnly(ByVal e As Medication) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no rule requires a Patient to be linked.
            ''' </summary>
            Private Shared Sub _patient_Validate(ByVal e As Medication, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the raw implementation object, not a Patient. The Patient object comes
            ''' from _patient_GetImplementationValue.
            ''' </summary>
            Private Shared Function _patient_GetCoreImplementationValue(ByVal d As Medication.DetailsClass) As Microsoft.LightSwitch.Internal.IEntityImplementation
                ' No cast is needed, because IImplementation.patient is already typed
                ' IEntityImplementation.
                Return d.ImplementationEntity.patient
            End Function

            ''' <summary>
            ''' The call names both Patient and Patient.DetailsClass as type arguments, so it
            ''' depends on the Patient entity's details type as well as on the entity type.
            ''' </summary>
            Private Shared Function _patient_GetImplementationValue(ByVal d As Medication.DetailsClass) As Global.LightSwitchApplication.Patient
                ' Inside PropertySetProperties the bare name patient binds to the shared entry
                ' field declared above, not to the entity's patient property. Renaming either
                ' one changes what this resolves to. The call turns the raw implementation
                ' held for d._patient into the Patient object callers see.
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.Patient, Global.LightSwitchApplication.Patient.DetailsClass)(patient, d._patient)
            End Function

            Private Shared Sub _patient_SetImplementationValue(ByVal d As Medication.DetailsClass, ByVal v As Global.LightSwitchApplication.Patient)
                ' IImplementation.patient is typed IEntityImplementation, so the lambda writes
                ' ev, the underlying implementation, rather than the Patient object v. The
                ' entry and field passed here must be the same pair used by
                ' _patient_GetImplementationValue and _patient_Refresh, since all three
                ' address one reference slot.
                d.SetImplementationValue(Of Global.LightSwitchApplication.Patient, Global.LightSwitchApplication.Patient.DetailsClass)(patient, d._patient,
                    New Action(Of Medication.DetailsClass.IImplementation, Microsoft.LightSwitch.Internal.IEntityImplementation)(Sub(i, ev) i.patient = ev),
                    v)
            End Sub

            ''' <summary>
            ''' Registered as the entry's refresh delegate. It takes only the details object because
            ''' the entry and the field are fixed inside the method.
            ''' </summary>
            Private Shared Sub _patient_Refresh(ByVal d As Medication.DetailsClass)
                ' Reloads the navigation value for the shared patient entry into d._patient,
                ' using the same entry and field pair as the getter and setter.
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.Patient)(patient, d._patient)
            End Sub

            ''' <summary>
            ''' Empty, so setting patient copies nothing from the chosen Patient into UserNo or any
            ''' other property here.
            ''' </summary>
            Private Shared Sub _patient_OnValueChanged(ByVal e As Medication)
            End Sub
        End Class

        ''' <summary>
        ''' Contract for the object that holds the actual values. Every GetImplementationValue
        ''' and SetImplementationValue above reads or writes one of these members, so their
        ''' types must match the entries.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' Integer here must match the MedicationNo entry's type and the return type of
            ''' _MedicationNo_GetImplementationValue.
            ''' </summary>
            Property MedicationNo() As Integer
            ''' <summary>
            ''' Integer?, so the implementation can hold no number at all. UserNo and DoctorNo are
            ''' the two nullable numbers.
            ''' </summary>
            Property UserNo() As Integer?
            Property DoctorNo() As Integer?
            ''' <summary>
            ''' When written through the PrescribedDate entry, this member receives values only
            ''' after TruncateDate has been applied.
            ''' </summary>
            Property PrescribedDate() As DateTime
            ''' <summary>
            ''' Boolean?, which keeps the three-state flag intact all the way to storage.
            ''' </summary>
            Property PrescriptionRequired() As Boolean?
            ''' <summary>
            ''' The five String members start here. Their implementation getters and setters pass
            ''' text through unchanged.
            ''' </summary>
            Property MedicationName() As String
            Property MedicationForm() As String
            Property MedicationStrength() As String
            ''' <summary>
            ''' Text, matching the String entry for MedicationQuantity; there is no numeric member
            ''' for quantity.
            ''' </summary>
            Property MedicationQuantity() As String
            Property MedicationDosage() As String
            ''' <summary>
            ''' Plain Boolean, unlike PrescriptionRequired.
            ''' </summary>
            Property Previous() As Boolean
            ''' <summary>
            ''' Typed as the raw implementation, not Patient, so writes go through the lambda in
            ''' _patient_SetImplementationValue.
            ''' </summary>
            Property patient() As Microsoft.LightSwitch.Internal.IEntityImplementation
        End Interface
    End Class
End Class
