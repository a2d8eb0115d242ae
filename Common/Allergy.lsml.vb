''' <summary>
''' Generated part of the entity for one allergy record, keyed by allergyno and patientno.
''' Every public property keeps its value in DetailsClass storage, not in a field. The
''' hand-written part, with the Allergy_Created hook, is in Allergy.vb.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Partial Public NotInheritable Class Allergy
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Allergy, Allergy.DetailsClass)

    ''' <summary>
    ''' Constructor for callers that have no entity set. It passes Nothing on to the set-taking
    ''' constructor, so both constructors share one body and every instance runs Initialize.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Allergy))
        ' VB requires MyBase.New as the first statement, so the base EntityObject is built with
        ' the given set, possibly Nothing, before anything else touches this instance.
        MyBase.New(entitySet)
        ' Initialize runs after the base constructor and before this constructor returns, and it
        ' prepares this instance's details. Every property accessor below passes Me into
        ' EntityDetails, so each one relies on this step having run.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).Initialize(Me)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            ' Returns the one shared Application.Current, so every Allergy sees the same
            ' application object whatever entity set it belongs to.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Walks from the entity set to its data service and then to that service's workspace.
            ' DataWorkspace's constructor stores itself in service.Details.DataWorkspace, so this
            ' returns the workspace built around MEDDEXData. DirectCast throws
            ' InvalidCastException if that slot holds some other type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property allergyno() As Integer
        Get
            ' Reads through the shared allergyno entry rather than a field. That entry carries
            ' _allergyno_GetImplementationValue, which reads ImplementationEntity.allergyno.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).GetValue(Of Integer)(Me, Allergy.DetailsClass.PropertySetProperties.allergyno)
        End Get
        Set(ByVal value As Integer)
            ' Writes go through SetValue with the same shared entry. Its set delegate passes the
            ' value on to ImplementationEntity.allergyno, and its change hook is the empty
            ' _allergyno_OnValueChanged.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).SetValue(Of Integer)(Me, Allergy.DetailsClass.PropertySetProperties.allergyno, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property patientno() As Integer
        Get
            ' Same pattern as allergyno, keyed by the patientno entry, so the value is read from
            ' ImplementationEntity.patientno.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).GetValue(Of Integer)(Me, Allergy.DetailsClass.PropertySetProperties.patientno)
        End Get
        Set(ByVal value As Integer)
            ' Writes reach ImplementationEntity.patientno through
            ' _patientno_SetImplementationValue. Because _patientno_OnValueChanged is empty, this
            ' class does no follow-up work when the number changes.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).SetValue(Of Integer)(Me, Allergy.DetailsClass.PropertySetProperties.patientno, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property datecreated() As DateTime
        Get
            ' DateTime is a structure, so this getter never returns Nothing. The value comes from
            ' ImplementationEntity.datecreated through _datecreated_GetImplementationValue.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).GetValue(Of DateTime)(Me, Allergy.DetailsClass.PropertySetProperties.datecreated)
        End Get
        Set(ByVal value As DateTime)
            ' Passes the value through SetValue to _datecreated_SetImplementationValue.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).SetValue(Of DateTime)(Me, Allergy.DetailsClass.PropertySetProperties.datecreated, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Patient() As Global.LightSwitchApplication.Patient
        Get
            ' The entry here is an EntityReferenceProperty entry, not a storage entry. Its get
            ' delegate turns the implementation's raw Patient into a Patient entity through
            ' DetailsClass.GetImplementationValue.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).GetValue(Of Global.LightSwitchApplication.Patient)(Me, Allergy.DetailsClass.PropertySetProperties.Patient)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.Patient)
            ' Assigning a Patient goes through _Patient_SetImplementationValue. That method writes
            ' the raw implementation object through a lambda rather than storing the Patient
            ' itself.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).SetValue(Of Global.LightSwitchApplication.Patient)(Me, Allergy.DetailsClass.PropertySetProperties.Patient, value)
        End Set
    End Property

    ''' <summary>
    ''' Per-instance storage and metadata for one Allergy. The Data fields hold each
    ''' property's state for this instance; the shared entries in PropertySetProperties
    ''' describe the properties once for all instances.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),
     System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass, Allergy.DetailsClass.IImplementation, Allergy.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Allergy, Allergy.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Allergy, Allergy.DetailsClass))

        ''' <summary>
        ''' Assigned once in the shared constructor. It holds the creation and save hooks that
        ''' apply to every Allergy.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __AllergyEntry As Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).Entry
        ''' <summary>
        ''' Each Data field is reached by exactly one stub in PropertySetProperties, and its
        ''' type argument is the type of the property it backs.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _allergyno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Data
        ''' <summary>
        ''' Integer storage for patientno, reached only through _patientno_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _patientno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Data
        ''' <summary>
        ''' DateTime storage for datecreated, reached only through _datecreated_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _datecreated As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime).Data
        ''' <summary>
        ''' Reference storage, not value storage; it pairs with the EntityReferenceProperty
        ''' entry for Patient.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Patient As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient).Data

        ''' <summary>
        ''' Runs once, before DetailsClass is first used, so the Entry and the property entries are
        ''' in place before any details instance is created.
        ''' </summary>
        Shared Sub New()
            ' The three delegates are, in order, the factory, the after-creation hook and the
            ' save-with-errors check. Each one has its own delegate type.
            __AllergyEntry = New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Allergy, Allergy.DetailsClass).Entry(
                New Func(Of Microsoft.LightSwitch.Framework.EntitySet(Of Allergy), Allergy)(AddressOf __Allergy_CreateNew),
                New Action(Of Allergy)(AddressOf __Allergy_Created),
                New Func(Of Allergy, Boolean)(AddressOf __Allergy_AllowSaveWithErrors))
            ' Reading one shared field of PropertySetProperties makes that class run its shared
            ' initializers, so all four property entries exist once this constructor finishes. The
            ' local is not read again.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Entry = Allergy.DetailsClass.PropertySetProperties.allergyno
        End Sub

        ''' <summary>
        ''' Factory handed to the Entry. It goes through the public constructor, so instances made
        ''' this way run Initialize just like instances made directly.
        ''' </summary>
        Private Shared Function __Allergy_CreateNew(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Allergy)) As Allergy
            Return New Allergy(entitySet)
        End Function

        ''' <summary>
        ''' Runs the hand-written Allergy_Created in Allergy.vb, which sets datecreated on every
        ''' new Allergy.
        ''' </summary>
        Private Shared Sub __Allergy_Created(ByVal entity As Allergy)
            ' The Entry holds an Action(Of Allergy), which cannot name an instance member by
            ' itself, so this shared adapter forwards the call to the given entity.
            entity.Allergy_Created()
        End Sub

        Private Shared Function __Allergy_AllowSaveWithErrors(ByVal entity As Allergy) As Boolean

            ' Returns False for every Allergy. The entity argument is not read, so the answer
            ' never depends on the entity's data.
            Return False
        End Function

        ''' <summary>
        ''' Empty, so the four Data fields keep their type defaults here.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base member only to give callers the Allergy-specific command set type; the
        ''' value returned is the base's own.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Allergy, Allergy.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Same narrowing for the method set.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Allergy, Allergy.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Narrowed to PropertySet, so callers reach allergyno, patientno, datecreated and Patient
        ''' as typed properties instead of through untyped lookups.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Allergy.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),
         System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Allergy, Allergy.DetailsClass)

            ''' <summary>
            ''' Empty, because all lookups go through the base GetItem.
            ''' </summary>
            Public Sub New()
            End Sub

            Public ReadOnly Property allergyno() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer)
                Get
                    ' GetItem finds the property by its shared entry. TryCast yields Nothing
                    ' instead of throwing if the item is not an Integer storage property.
                    Return TryCast(MyBase.GetItem(Allergy.DetailsClass.PropertySetProperties.allergyno), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property patientno() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer)
                Get
                    ' Same lookup, using the patientno entry.
                    Return TryCast(MyBase.GetItem(Allergy.DetailsClass.PropertySetProperties.patientno), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property datecreated() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime)
                Get
                    ' Same lookup, typed for DateTime storage.
                    Return TryCast(MyBase.GetItem(Allergy.DetailsClass.PropertySetProperties.datecreated), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime))
                End Get
            End Property

            Public ReadOnly Property Patient() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient)
                Get
                    ' The item is a reference property, not a storage property, so the cast target
                    ' differs from the three above; a mismatch yields Nothing.
                    Return TryCast(MyBase.GetItem(Allergy.DetailsClass.PropertySetProperties.Patient), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Holds the shared entries. Each entry is created once for the type and shared by all
        ''' Allergy instances, while per-instance state stays in the Data fields of DetailsClass.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
         System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' The string names the property. The six delegates then follow in a fixed order: stub,
            ''' read-only check, validation, get, set and change hook. Each one points to the shared
            ''' method below that has the allergyno prefix.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly allergyno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Entry(
                    "allergyno",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Data)(AddressOf _allergyno_Stub),
                    New Func(Of Allergy, Boolean)(AddressOf _allergyno_ComputeIsReadOnly),
                    New Action(Of Allergy, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _allergyno_Validate),
                    New Func(Of Allergy.DetailsClass, Integer)(AddressOf _allergyno_GetImplementationValue),
                    New Action(Of Allergy.DetailsClass, Integer)(AddressOf _allergyno_SetImplementationValue),
                    New Action(Of Allergy)(AddressOf _allergyno_OnValueChanged))

            ''' <summary>
            ''' Same shape as the allergyno entry, with every delegate bound to a _patientno method.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly patientno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Entry(
                    "patientno",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Data)(AddressOf _patientno_Stub),
                    New Func(Of Allergy, Boolean)(AddressOf _patientno_ComputeIsReadOnly),
                    New Action(Of Allergy, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _patientno_Validate),
                    New Func(Of Allergy.DetailsClass, Integer)(AddressOf _patientno_GetImplementationValue),
                    New Action(Of Allergy.DetailsClass, Integer)(AddressOf _patientno_SetImplementationValue),
                    New Action(Of Allergy)(AddressOf _patientno_OnValueChanged))

            ''' <summary>
            ''' Same shape, with DateTime as the value type, so the get and set delegates are typed
            ''' for DateTime.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly datecreated As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime).Entry(
                    "datecreated",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime).Data)(AddressOf _datecreated_Stub),
                    New Func(Of Allergy, Boolean)(AddressOf _datecreated_ComputeIsReadOnly),
                    New Action(Of Allergy, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _datecreated_Validate),
                    New Func(Of Allergy.DetailsClass, DateTime)(AddressOf _datecreated_GetImplementationValue),
                    New Action(Of Allergy.DetailsClass, DateTime)(AddressOf _datecreated_SetImplementationValue),
                    New Action(Of Allergy)(AddressOf _datecreated_OnValueChanged))

            ''' <summary>
            ''' The reference entry takes two delegates the storage entries lack: one returns
            ''' the raw implementation object and one refreshes the navigation value.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Patient As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient).Entry(
                    "Patient",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient).Data)(AddressOf _Patient_Stub),
                    New Func(Of Allergy, Boolean)(AddressOf _Patient_ComputeIsReadOnly),
                    New Action(Of Allergy, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Patient_Validate),
                    New Func(Of Allergy.DetailsClass, Microsoft.LightSwitch.Internal.IEntityImplementation)(AddressOf _Patient_GetCoreImplementationValue),
                    New Func(Of Allergy.DetailsClass, Global.LightSwitchApplication.Patient)(AddressOf _Patient_GetImplementationValue),
                    New Action(Of Allergy.DetailsClass, Global.LightSwitchApplication.Patient)(AddressOf _Patient_SetImplementationValue),
                    New Action(Of Allergy.DetailsClass)(AddressOf _Patient_Refresh),
                    New Action(Of Allergy)(AddressOf _Patient_OnValueChanged))

            ''' <summary>
            ''' Empty, because the class is used only for its shared members.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Hands the framework the _allergyno field of the given details object together
            ''' with the state sf. A stub paired with another property's field would make two
            ''' properties share one slot.
            ''' </summary>
            Private Shared Sub _allergyno_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Data), ByVal d As Allergy.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._allergyno, sf)
            End Sub

            Private Shared Function _allergyno_ComputeIsReadOnly(ByVal e As Allergy) As Boolean
                ' Always returns False, so this code never marks allergyno read-only, whatever the
                ' entity's state.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no validation rules are added for allergyno here.
            ''' </summary>
            Private Shared Sub _allergyno_Validate(ByVal e As Allergy, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _allergyno_GetImplementationValue(ByVal d As Allergy.DetailsClass) As Integer
                ' ImplementationEntity is typed by IImplementation, so this is a plain property
                ' read with no conversion.
                Return d.ImplementationEntity.allergyno
            End Function

            ''' <summary>
            ''' Writes to the backing implementation unchanged.
            ''' </summary>
            Private Shared Sub _allergyno_SetImplementationValue(ByVal d As Allergy.DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.allergyno = v
            End Sub

            ''' <summary>
            ''' Empty, so a change to allergyno triggers no further work on the entity.
            ''' </summary>
            Private Shared Sub _allergyno_OnValueChanged(ByVal e As Allergy)
            End Sub

            Private Shared Sub _patientno_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, Integer).Data), ByVal d As Allergy.DetailsClass, ByVal sf As Object)
                ' Same hand-off as _allergyno_Stub, but with the _patientno field.
                c.Invoke(d, d._patientno, sf)
            End Sub

            Private Shared Function _patientno_ComputeIsReadOnly(ByVal e As Allergy) As Boolean
                ' Always returns False, so patientno is never read-only through this code.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no patientno rules are added here.
            ''' </summary>
            Private Shared Sub _patientno_Validate(ByVal e As Allergy, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _patientno_GetImplementationValue(ByVal d As Allergy.DetailsClass) As Integer
                ' Direct read of the Integer from the implementation, with no conversion.
                Return d.ImplementationEntity.patientno
            End Function

            Private Shared Sub _patientno_SetImplementationValue(ByVal d As Allergy.DetailsClass, ByVal v As Integer)
                ' Stores the value unchanged.
                d.ImplementationEntity.patientno = v
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _patientno_OnValueChanged(ByVal e As Allergy)
            End Sub

            Private Shared Sub _datecreated_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Allergy, Allergy.DetailsClass, DateTime).Data), ByVal d As Allergy.DetailsClass, ByVal sf As Object)
                ' Hands the _datecreated field to the callback.
                c.Invoke(d, d._datecreated, sf)
            End Sub

            Private Shared Function _datecreated_ComputeIsReadOnly(ByVal e As Allergy) As Boolean
                ' Always returns False, so this code leaves datecreated writable even after
                ' creation.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no datecreated rules are added here.
            ''' </summary>
            Private Shared Sub _datecreated_Validate(ByVal e As Allergy, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _datecreated_GetImplementationValue(ByVal d As Allergy.DetailsClass) As DateTime
                ' Direct read, with no conversion.
                Return d.ImplementationEntity.datecreated
            End Function

            ''' <summary>
            ''' Stored as given, with no TruncateDate: datecreated holds the local date and time
            ''' of creation, so the time of day is kept.
            ''' </summary>
            Private Shared Sub _datecreated_SetImplementationValue(ByVal d As Allergy.DetailsClass, ByVal v As DateTime)
                d.ImplementationEntity.datecreated = v
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _datecreated_OnValueChanged(ByVal e As Allergy)
            End Sub

            Private Shared Sub _Patient_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Allergy.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Allergy, Allergy.DetailsClass, Global.LightSwitchApplication.Patient).Data), ByVal d As Allergy.DetailsClass, ByVal sf As Object)
                ' Hands over the reference Data field _Patient. The get, set and refresh methods
                ' below pass this same field to the base.
                c.Invoke(d, d._Patient, sf)
            End Sub

            Private Shared Function _Patient_ComputeIsReadOnly(ByVal e As Allergy) As Boolean
                ' Always returns False.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no rule here requires a Patient to be set.
            ''' </summary>
            Private Shared Sub _Patient_Validate(ByVal e As Allergy, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the raw implementation object, not a Patient. The Patient object comes
            ''' from _Patient_GetImplementationValue.
            ''' </summary>
            Private Shared Function _Patient_GetCoreImplementationValue(ByVal d As Allergy.DetailsClass) As Microsoft.LightSwitch.Internal.IEntityImplementation
                ' IImplementation types Patient as IEntityImplementation, so the value is returned
                ' with no conversion.
                Return d.ImplementationEntity.Patient
            End Function

            Private Shared Function _Patient_GetImplementationValue(ByVal d As Allergy.DetailsClass) As Global.LightSwitchApplication.Patient
                ' Inside PropertySetProperties, the bare name Patient binds to the shared Entry
                ' field above, not to the type, which is why the type is written with Global. The
                ' base method receives that entry and the _Patient field, and the type arguments
                ' make the result a Patient with Patient.DetailsClass details.
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.Patient, Global.LightSwitchApplication.Patient.DetailsClass)(Patient, d._Patient)
            End Function

            Private Shared Sub _Patient_SetImplementationValue(ByVal d As Allergy.DetailsClass, ByVal v As Global.LightSwitchApplication.Patient)
                ' The base receives four things: the entry, the Data field, a writer for the raw
                ' reference and the new Patient. The lambda assigns ev to i.Patient, because
                ' IImplementation accepts only an IEntityImplementation there.
                d.SetImplementationValue(Of Global.LightSwitchApplication.Patient, Global.LightSwitchApplication.Patient.DetailsClass)(Patient, d._Patient,
                    New Action(Of Allergy.DetailsClass.IImplementation, Microsoft.LightSwitch.Internal.IEntityImplementation)(Sub(i, ev) i.Patient = ev),
                    v)
            End Sub

            Private Shared Sub _Patient_Refresh(ByVal d As Allergy.DetailsClass)
                ' Refresh uses the same entry and Data field as the get and set methods, so the
                ' navigation value it renews is the one those methods read and write.
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.Patient)(Patient, d._Patient)
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _Patient_OnValueChanged(ByVal e As Allergy)
            End Sub
        End Class

        ''' <summary>
        ''' Contract for the object behind ImplementationEntity. Each get and set delegate above
        ''' reads or writes one of its four properties.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' The types of these three properties match the public properties, which is why their
            ''' get and set delegates need no conversion.
            ''' </summary>
            Property allergyno() As Integer
            Property patientno() As Integer
            Property datecreated() As DateTime
            ''' <summary>
            ''' Typed as the raw implementation, not Patient, so writes go through the lambda in
            ''' _Patient_SetImplementationValue.
            ''' </summary>
            Property Patient() As Microsoft.LightSwitch.Internal.IEntityImplementation
        End Interface
    End Class
End Class
