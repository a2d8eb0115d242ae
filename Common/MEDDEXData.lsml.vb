''' <summary>
''' Exposes five entity sets and ten keyed lookup queries over one data service, and routes every
''' call through a nested details object instead of holding the data itself. Each entity set
''' property asks the framework's GetValue for the set registered under a shared entry in
''' PropertySetProperties. Each lookup method takes a query method from Details.Methods, creates an
''' invocation with its key arguments and executes it. DetailsClass owns one private backing field
''' per set and per query. The shared Entry objects in MethodSetProperties and PropertySetProperties
''' each pair a name with a stub delegate that hands the framework the matching field of a given
''' DetailsClass instance, and DetailsClass's shared constructor reads one entry from each registry
''' so that their shared fields are initialized before instances are used.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public Class MEDDEXData
    Inherits Global.Microsoft.LightSwitch.Framework.Base.DataService(Of MEDDEXData, MEDDEXData.DetailsClass)

    ''' <summary>
    ''' The Patients set is read-only and has no field in this class. Each read goes through
    ''' DataServiceDetails.GetValue, so the set is resolved from the details object. Adding another
    ''' set takes five coordinated pieces: a property like this one, a backing field in
    ''' DetailsClass, an entry and a stub in PropertySetProperties, and an accessor in PropertySet.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Patients() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Patient)
        Get
            ' The entry passed here decides which backing field is used, because its stub reads
            ' d._Patients. The generic argument of GetValue and the entity type of the entry must
            ' agree; both are Patient here. Pairing this property with another set's entry would
            ' not compile, because the entry types differ.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of MEDDEXData, MEDDEXData.DetailsClass).GetValue(Of Patient)(Me, MEDDEXData.DetailsClass.PropertySetProperties.Patients)
        End Get
    End Property

    ''' <summary>
    ''' Allergies follows the same path as Patients. It is resolved through the Allergies entry,
    ''' whose stub reads the _Allergies field of the details instance.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property Allergies() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Allergy)
        Get
            ' The generic argument Allergy matches the entity type of the Allergies entry, so the
            ' set returned is typed to Allergy.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of MEDDEXData, MEDDEXData.DetailsClass).GetValue(Of Allergy)(Me, MEDDEXData.DetailsClass.PropertySetProperties.Allergies)
        End Get
    End Property

    ''' <summary>
    ''' DoctorDetails is read like the other sets. It is resolved through its own entry, and that
    ''' entry's stub selects the _DoctorDetails field.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property DoctorDetails() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of DoctorDetail)
        Get
            ' The DoctorDetails entry and the GetValue generic argument must both name
            ' DoctorDetail for this call to compile.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of MEDDEXData, MEDDEXData.DetailsClass).GetValue(Of DoctorDetail)(Me, MEDDEXData.DetailsClass.PropertySetProperties.DoctorDetails)
        End Get
    End Property

    ''' <summary>
    ''' Patient_Mores is another read-only set with no field of its own here. Its data is found
    ''' through the Patient_Mores entry and the _Patient_Mores field that the entry's stub reads.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Patient_Mores() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Patient_More)
        Get
            ' The entry from PropertySetProperties is a shared object, so every MEDDEXData
            ' instance passes the same entry. GetValue then applies it to this instance's own
            ' details.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of MEDDEXData, MEDDEXData.DetailsClass).GetValue(Of Patient_More)(Me, MEDDEXData.DetailsClass.PropertySetProperties.Patient_Mores)
        End Get
    End Property

    ''' <summary>
    ''' Medications is the last of the five sets and is resolved through the Medications entry and
    ''' its stub.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property Medications() As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Medication)
        Get
            ' GetValue receives Me together with the shared entry, so the result belongs to this
            ' data service instance and not to another one.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of MEDDEXData, MEDDEXData.DetailsClass).GetValue(Of Medication)(Me, MEDDEXData.DetailsClass.PropertySetProperties.Medications)
        End Get
    End Property

#Region "MEDDEXData Members"

    ''' <summary>
    ''' Looks up one Patient by patientno. The nullable key goes to the query unchanged, so a
    ''' Nothing key is not rejected at this level. Example trace: Patients_Single(42) reads
    ''' Details.Methods, which the Shadows property types as MethodSet. It then takes
    ''' MethodSet.Patients_Single, which is GetItem on the shared Patients_Single entry cast by
    ''' TryCast, calls CreateInvocation(42) and returns what Execute produces.
    ''' </summary>
    Public Function Patients_Single(patientno As Global.System.Nullable(Of Integer)) As Patient
        ' The method returns only after Execute hands back its result, so the caller waits for the
        ' query to finish. If the TryCast in MethodSet yielded Nothing, this line would throw a
        ' NullReferenceException when calling CreateInvocation.
        Return Me.Details.Methods.Patients_Single.CreateInvocation(patientno).Execute()
    End Function
    ''' <summary>
    ''' This differs from Patients_Single only in which registered query entry it invokes. Any
    ''' difference in how a missing or repeated match is handled lies in that query, not in this
    ''' method.
    ''' </summary>
    Public Function Patients_SingleOrDefault(patientno As Global.System.Nullable(Of Integer)) As Patient
        ' The key is forwarded as given, and the result of Execute is returned without further
        ' checks.
        Return Me.Details.Methods.Patients_SingleOrDefault.CreateInvocation(patientno).Execute()
    End Function
    ''' <summary>
    ''' Takes two keys, and they are forwarded in the same order: allergyno first, then patientno.
    ''' Both are Integer?, so the compiler will not catch swapped arguments at a call site.
    ''' </summary>
    Public Function Allergies_Single(allergyno As Global.System.Nullable(Of Integer), patientno As Global.System.Nullable(Of Integer)) As Allergy
        ' CreateInvocation receives the arguments positionally. A caller that swaps the two values
        ' gets a different lookup, not an error.
        Return Me.Details.Methods.Allergies_Single.CreateInvocation(allergyno, patientno).Execute()
    End Function
    ''' <summary>
    ''' This is the OrDefault counterpart of Allergies_Single. It takes the same two nullable keys
    ''' in the same order and invokes a separately registered entry.
    ''' </summary>
    Public Function Allergies_SingleOrDefault(allergyno As Global.System.Nullable(Of Integer), patientno As Global.System.Nullable(Of Integer)) As Allergy
        ' Both keys go to the invocation unchanged, and this line does not check either one for
        ' Nothing.
        Return Me.Details.Methods.Allergies_SingleOrDefault.CreateInvocation(allergyno, patientno).Execute()
    End Function
    ''' <summary>
    ''' The lookup is parameterized by a nullable doctorno and a doctorid byte array. Neither the
    ''' array's length nor whether it is Nothing is checked here; the array is handed to the
    ''' invocation as given.
    ''' </summary>
    Public Function DoctorDetails_Single(doctorno As Global.System.Nullable(Of Integer), doctorid() As Byte) As DoctorDetail
        ' Argument order is doctorno and then doctorid, which matches the method's own parameter
        ' order.
        Return Me.Details.Methods.DoctorDetails_Single.CreateInvocation(doctorno, doctorid).Execute()
    End Function
    ''' <summary>
    ''' This is the OrDefault counterpart of DoctorDetails_Single, with the same two parameters
    ''' forwarded to its own query entry.
    ''' </summary>
    Public Function DoctorDetails_SingleOrDefault(doctorno As Global.System.Nullable(Of Integer), doctorid() As Byte) As DoctorDetail
        ' Execute's result is returned directly to the caller.
        Return Me.Details.Methods.DoctorDetails_SingleOrDefault.CreateInvocation(doctorno, doctorid).Execute()
    End Function
    ''' <summary>
    ''' Looks up one Patient_More by patientno and goes through the Patient_Mores_Single entry of
    ''' MethodSet.
    ''' </summary>
    Public Function Patient_Mores_Single(patientno As Global.System.Nullable(Of Integer)) As Patient_More
        ' The nullable patientno reaches the query unchanged.
        Return Me.Details.Methods.Patient_Mores_Single.CreateInvocation(patientno).Execute()
    End Function
    ''' <summary>
    ''' This is the OrDefault variant for Patient_Mores. It differs from the Single method only in
    ''' the registered query it reaches.
    ''' </summary>
    Public Function Patient_Mores_SingleOrDefault(patientno As Global.System.Nullable(Of Integer)) As Patient_More
        ' The result of Execute is passed back without any conversion.
        Return Me.Details.Methods.Patient_Mores_SingleOrDefault.CreateInvocation(patientno).Execute()
    End Function
    ''' <summary>
    ''' Looks up one Medication by MedicationNo through the Medications_Single query entry.
    ''' </summary>
    Public Function Medications_Single(MedicationNo As Global.System.Nullable(Of Integer)) As Medication
        ' The key is forwarded unchanged, and Nothing is allowed through to the query.
        Return Me.Details.Methods.Medications_Single.CreateInvocation(MedicationNo).Execute()
    End Function
    ''' <summary>
    ''' This is the OrDefault variant for Medications and uses its own entry in MethodSetProperties.
    ''' </summary>
    Public Function Medications_SingleOrDefault(MedicationNo As Global.System.Nullable(Of Integer)) As Medication
        ' As with the other lookups, the method returns only when Execute has produced its value.
        Return Me.Details.Methods.Medications_SingleOrDefault.CreateInvocation(MedicationNo).Execute()
    End Function

#End Region

    ''' <summary>
    ''' Holds the per-instance state behind a MEDDEXData object: one private Data field for each
    ''' entity set and each query method. Its base type is parameterized with PropertySet and
    ''' MethodSet, which ties the typed registries below to this details class. The EditorBrowsable
    ''' setting keeps it out of IntelliSense, although it remains public.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of MEDDEXData, MEDDEXData.DetailsClass, MEDDEXData.DetailsClass.PropertySet, MEDDEXData.DetailsClass.MethodSet)

        ''' <summary>
        ''' Backing field for the Patients set. It is private, so outside code reaches it only
        ''' through _Patients_Stub, which is nested inside this class and can therefore read it. The
        ''' DebuggerBrowsable setting hides it from debugger variable windows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patients As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data
        ''' <summary>
        ''' Backing field for Allergies, read only by _Allergies_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Allergies As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data
        ''' <summary>
        ''' Backing field for DoctorDetails, read only by _DoctorDetails_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _DoctorDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data
        ''' <summary>
        ''' Backing field for Patient_Mores, read only by _Patient_Mores_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patient_Mores As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data
        ''' <summary>
        ''' Backing field for Medications and the last of the five set fields, read only by
        ''' _Medications_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Medications As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data
        ''' <summary>
        ''' The query method fields start here, one for each lookup in the outer class. Each one is
        ''' reachable only through the matching stub in MethodSetProperties, for example
        ''' _Patients_Single_Stub for this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patients_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data
        ''' <summary>
        ''' Data for the Patients_SingleOrDefault query, kept separate from the Single field so that
        ''' the two queries hold independent state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patients_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data
        ''' <summary>
        ''' Data for Allergies_Single, which _Allergies_Single_Stub selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Allergies_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data
        ''' <summary>
        ''' Data for Allergies_SingleOrDefault, which _Allergies_SingleOrDefault_Stub selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Allergies_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data
        ''' <summary>
        ''' Data for DoctorDetails_Single, which _DoctorDetails_Single_Stub selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _DoctorDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data
        ''' <summary>
        ''' Data for DoctorDetails_SingleOrDefault, which _DoctorDetails_SingleOrDefault_Stub
        ''' selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _DoctorDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data
        ''' <summary>
        ''' Data for Patient_Mores_Single, which _Patient_Mores_Single_Stub selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patient_Mores_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data
        ''' <summary>
        ''' Data for Patient_Mores_SingleOrDefault, which _Patient_Mores_SingleOrDefault_Stub
        ''' selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Patient_Mores_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data
        ''' <summary>
        ''' Data for Medications_Single, which _Medications_Single_Stub selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Medications_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data
        ''' <summary>
        ''' Data for Medications_SingleOrDefault and the last query field. If a query is added, it
        ''' needs a field here, a stub and an entry in MethodSetProperties, and an accessor in
        ''' MethodSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Medications_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data

        ''' <summary>
        ''' The shared constructor exists only to read one shared field from each nested registry
        ''' class. Reading a shared field guarantees that the class's shared initializers have run,
        ''' so every Entry object exists before any DetailsClass instance is used. The two locals
        ''' are not read afterwards.
        ''' </summary>
        Shared Sub New()
            ' Reading this entry initializes all ten query entries of MethodSetProperties
            ' together.
            Dim initializeMethodEntry As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry = MEDDEXData.DetailsClass.MethodSetProperties.Patients_Single
            ' Reading this entry initializes the five set entries of PropertySetProperties.
            Dim initializeSetEntry As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry = MEDDEXData.DetailsClass.PropertySetProperties.Patients
        End Sub

        ''' <summary>
        ''' New instances start with every backing field at its type's default. The framework
        ''' reaches those fields afterwards through the stubs.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hides the base Methods member under the concrete MethodSet type. This is what lets the
        ''' outer class write Details.Methods.Patients_Single and get a typed query method.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As MEDDEXData.DetailsClass.MethodSet
            Get
                ' It returns the base object itself, so the shadowing adds typing but no state of
                ' its own.
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Hides the base Properties member under the concrete PropertySet type, so the five set
        ''' accessors are reachable by name.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As MEDDEXData.DetailsClass.PropertySet
            Get
                ' As with Methods, the base object is returned unchanged.
                Return MyBase.Properties
            End Get
        End Property

#Region "MEDDEXData Members"

        ''' <summary>
        ''' A typed view over the query methods held by the base method set, with ten accessors that
        ''' each look up one shared entry. It keeps no fields of its own.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class MethodSet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceMethodSet(Of MEDDEXData, MEDDEXData.DetailsClass)

            ''' <summary>
            ''' Returns the query method registered under the Patients_Single entry. TryCast yields
            ''' Nothing instead of throwing if the stored item is not of the expected type.
            ''' </summary>
            Public ReadOnly Property Patients_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient)
                Get
                    ' GetItem is keyed by the shared entry object from MethodSetProperties, so the
                    ' same entry used for registration is used for lookup.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Patients_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Patients_SingleOrDefault. It has the same Patient result type as
            ''' the Single accessor but a different entry.
            ''' </summary>
            Public ReadOnly Property Patients_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient)
                Get
                    ' An entry mix-up between this accessor and the one above would still compile,
                    ' because both are typed to Patient, so each name has to stay matched to its
                    ' entry.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Patients_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Allergies_Single, typed to Allergy.
            ''' </summary>
            Public ReadOnly Property Allergies_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy)
                Get
                    ' The lookup uses the Allergies_Single entry, and the result is cast with
                    ' TryCast.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Allergies_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Allergies_SingleOrDefault, which shares the Allergy type with the
            ''' Single accessor.
            ''' </summary>
            Public ReadOnly Property Allergies_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy)
                Get
                    ' The entry passed to GetItem is the only thing that separates this accessor
                    ' from Allergies_Single.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Allergies_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for DoctorDetails_Single, typed to DoctorDetail.
            ''' </summary>
            Public ReadOnly Property DoctorDetails_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail)
                Get
                    ' The lookup uses the DoctorDetails_Single entry, and a type mismatch gives
                    ' Nothing.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.DoctorDetails_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for DoctorDetails_SingleOrDefault.
            ''' </summary>
            Public ReadOnly Property DoctorDetails_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail)
                Get
                    ' This is paired with its own entry, which is distinct from the Single one.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.DoctorDetails_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Patient_Mores_Single, typed to Patient_More.
            ''' </summary>
            Public ReadOnly Property Patient_Mores_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More)
                Get
                    ' The lookup uses the Patient_Mores_Single entry.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Patient_Mores_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Patient_Mores_SingleOrDefault.
            ''' </summary>
            Public ReadOnly Property Patient_Mores_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More)
                Get
                    ' Here the entry and the accessor name must stay matched, because both
                    ' Patient_More accessors have the same type.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Patient_Mores_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Medications_Single, typed to Medication.
            ''' </summary>
            Public ReadOnly Property Medications_Single() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication)
                Get
                    ' The lookup uses the Medications_Single entry.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Medications_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for Medications_SingleOrDefault and the last query accessor in this
            ''' set.
            ''' </summary>
            Public ReadOnly Property Medications_SingleOrDefault() As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication)
                Get
                    ' This accessor is resolved through its own shared entry, as are the nine
                    ' before it.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.MethodSetProperties.Medications_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' A typed view over the entity set properties of the base property set, with one accessor
        ''' for each of the five sets and no fields of its own.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServicePropertySet(Of MEDDEXData, MEDDEXData.DetailsClass)

            ''' <summary>
            ''' Returns the set property registered under the Patients entry. The lookup uses the
            ''' same entry object that MEDDEXData.Patients passes to GetValue.
            ''' </summary>
            Public ReadOnly Property Patients() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient)
                Get
                    ' TryCast gives Nothing if the stored item is not a Patient set property.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.PropertySetProperties.Patients), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for the Allergies set property.
            ''' </summary>
            Public ReadOnly Property Allergies() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy)
                Get
                    ' The lookup is keyed by the shared Allergies entry.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.PropertySetProperties.Allergies), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for the DoctorDetails set property.
            ''' </summary>
            Public ReadOnly Property DoctorDetails() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail)
                Get
                    ' The lookup is keyed by the shared DoctorDetails entry.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.PropertySetProperties.DoctorDetails), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for the Patient_Mores set property.
            ''' </summary>
            Public ReadOnly Property Patient_Mores() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More)
                Get
                    ' The lookup is keyed by the shared Patient_Mores entry.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.PropertySetProperties.Patient_Mores), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More))
                End Get
            End Property
            ''' <summary>
            ''' The accessor for the Medications set property.
            ''' </summary>
            Public ReadOnly Property Medications() As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication)
                Get
                    ' The lookup is keyed by the shared Medications entry, and a type mismatch
                    ' yields Nothing.
                    Return TryCast(Me.GetItem(MEDDEXData.DetailsClass.PropertySetProperties.Medications), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication))
                End Get
            End Property
        End Class

#End Region

        ''' <summary>
        ''' The registry of query entries. Each shared field pairs a name string, identical to the
        ''' public member's name, with a stub that reaches the matching private field of a
        ''' DetailsClass instance. It is Friend, so only this assembly can use the entries.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend Class MethodSetProperties

            ''' <summary>
            ''' The entry for Patients_Single. The stub delegate points at _Patients_Single_Stub,
            ''' which lets code outside DetailsClass reach the private field through this entry. If
            ''' the member is renamed, the name string, the stub and the field are separate places
            ''' that need updating.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Patients_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry("Patients_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data)(AddressOf _Patients_Single_Stub))
            ''' <summary>
            ''' The entry for Patients_SingleOrDefault, bound to its own stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Patients_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry("Patients_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data)(AddressOf _Patients_SingleOrDefault_Stub))
            ''' <summary>
            ''' The entry for Allergies_Single, bound to _Allergies_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Allergies_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Entry("Allergies_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data)(AddressOf _Allergies_Single_Stub))
            ''' <summary>
            ''' The entry for Allergies_SingleOrDefault, bound to _Allergies_SingleOrDefault_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Allergies_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Entry("Allergies_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data)(AddressOf _Allergies_SingleOrDefault_Stub))
            ''' <summary>
            ''' The entry for DoctorDetails_Single, bound to _DoctorDetails_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly DoctorDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Entry("DoctorDetails_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data)(AddressOf _DoctorDetails_Single_Stub))
            ''' <summary>
            ''' The entry for DoctorDetails_SingleOrDefault, bound to
            ''' _DoctorDetails_SingleOrDefault_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly DoctorDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Entry("DoctorDetails_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data)(AddressOf _DoctorDetails_SingleOrDefault_Stub))
            ''' <summary>
            ''' The entry for Patient_Mores_Single, bound to _Patient_Mores_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Patient_Mores_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Entry("Patient_Mores_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data)(AddressOf _Patient_Mores_Single_Stub))
            ''' <summary>
            ''' The entry for Patient_Mores_SingleOrDefault, bound to
            ''' _Patient_Mores_SingleOrDefault_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Patient_Mores_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Entry("Patient_Mores_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data)(AddressOf _Patient_Mores_SingleOrDefault_Stub))
            ''' <summary>
            ''' The entry for Medications_Single, bound to _Medications_Single_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Medications_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Entry("Medications_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data)(AddressOf _Medications_Single_Stub))
            ''' <summary>
            ''' The entry for Medications_SingleOrDefault and the last of the ten. Like the rest, it
            ''' is created once when the class's shared fields are initialized.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Medications_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Entry("Medications_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data)(AddressOf _Medications_SingleOrDefault_Stub))

            ''' <summary>
            ''' Instances hold nothing, because every member of this class is shared.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
            End Sub

            ''' <summary>
            ''' The stub for Patients_Single. It calls c with the details instance d, that
            ''' instance's _Patients_Single field and sf, which is passed on untouched. Its only job
            ''' is choosing the field, so any error in which field is passed would silently bind the
            ''' entry to the wrong data.
            ''' </summary>
            Private Shared Sub _Patients_Single_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' Because this class is nested in DetailsClass, it can read the private field
                ' directly.
                c(d, d._Patients_Single, sf)
            End Sub
            ''' <summary>
            ''' The stub for Patients_SingleOrDefault, which selects _Patients_SingleOrDefault.
            ''' </summary>
            Private Shared Sub _Patients_SingleOrDefault_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback receives d, the selected field and sf in this fixed order, which is
                ' the same in every stub.
                c(d, d._Patients_SingleOrDefault, sf)
            End Sub
            ''' <summary>
            ''' The stub for Allergies_Single, which selects _Allergies_Single.
            ''' </summary>
            Private Shared Sub _Allergies_Single_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' sf is forwarded unchanged, as in every stub.
                c(d, d._Allergies_Single, sf)
            End Sub
            ''' <summary>
            ''' The stub for Allergies_SingleOrDefault, which selects _Allergies_SingleOrDefault.
            ''' </summary>
            Private Shared Sub _Allergies_SingleOrDefault_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The field read belongs to d, so each details instance supplies its own data.
                c(d, d._Allergies_SingleOrDefault, sf)
            End Sub
            ''' <summary>
            ''' The stub for DoctorDetails_Single, which selects _DoctorDetails_Single.
            ''' </summary>
            Private Shared Sub _DoctorDetails_Single_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback gets this instance's DoctorDetails_Single field.
                c(d, d._DoctorDetails_Single, sf)
            End Sub
            ''' <summary>
            ''' The stub for DoctorDetails_SingleOrDefault, which selects
            ''' _DoctorDetails_SingleOrDefault.
            ''' </summary>
            Private Shared Sub _DoctorDetails_SingleOrDefault_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback gets this instance's DoctorDetails_SingleOrDefault field.
                c(d, d._DoctorDetails_SingleOrDefault, sf)
            End Sub
            ''' <summary>
            ''' The stub for Patient_Mores_Single, which selects _Patient_Mores_Single.
            ''' </summary>
            Private Shared Sub _Patient_Mores_Single_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback gets this instance's Patient_Mores_Single field.
                c(d, d._Patient_Mores_Single, sf)
            End Sub
            ''' <summary>
            ''' The stub for Patient_Mores_SingleOrDefault, which selects
            ''' _Patient_Mores_SingleOrDefault.
            ''' </summary>
            Private Shared Sub _Patient_Mores_SingleOrDefault_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback gets this instance's Patient_Mores_SingleOrDefault field.
                c(d, d._Patient_Mores_SingleOrDefault, sf)
            End Sub
            ''' <summary>
            ''' The stub for Medications_Single, which selects _Medications_Single.
            ''' </summary>
            Private Shared Sub _Medications_Single_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback gets this instance's Medications_Single field.
                c(d, d._Medications_Single, sf)
            End Sub
            ''' <summary>
            ''' The stub for Medications_SingleOrDefault and the last query stub.
            ''' </summary>
            Private Shared Sub _Medications_SingleOrDefault_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback gets this instance's Medications_SingleOrDefault field.
                c(d, d._Medications_SingleOrDefault, sf)
            End Sub
        End Class

        ''' <summary>
        ''' The registry of entity set entries. It works like MethodSetProperties but has five
        ''' entries, whose stubs select the set fields of DetailsClass. Both MEDDEXData and
        ''' PropertySet key their lookups on these same shared objects.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Class PropertySetProperties

            ''' <summary>
            ''' The entry for Patients, named after the public property and bound to _Patients_Stub.
            ''' MEDDEXData.Patients passes this object to GetValue.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Patients As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Entry("Patients", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data)(AddressOf _Patients_Stub))
            ''' <summary>
            ''' The entry for Allergies, bound to _Allergies_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Allergies As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Entry("Allergies", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data)(AddressOf _Allergies_Stub))
            ''' <summary>
            ''' The entry for DoctorDetails, bound to _DoctorDetails_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly DoctorDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Entry("DoctorDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data)(AddressOf _DoctorDetails_Stub))
            ''' <summary>
            ''' The entry for Patient_Mores, bound to _Patient_Mores_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Patient_Mores As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Entry("Patient_Mores", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data)(AddressOf _Patient_Mores_Stub))
            ''' <summary>
            ''' The entry for Medications, bound to _Medications_Stub, and the last set entry.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Medications As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Entry("Medications", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data)(AddressOf _Medications_Stub))

            ''' <summary>
            ''' As with MethodSetProperties, instances carry no state.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
            End Sub

            ''' <summary>
            ''' The stub for the Patients set. It calls c with d, d._Patients and the untouched sf.
            ''' </summary>
            Private Shared Sub _Patients_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' This is the only path from outside DetailsClass to the private _Patients field.
                c(d, d._Patients, sf)
            End Sub
            ''' <summary>
            ''' The stub for the Allergies set, which selects d._Allergies.
            ''' </summary>
            Private Shared Sub _Allergies_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Allergy).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The argument order is the same as in the query stubs: instance, field, then sf.
                c(d, d._Allergies, sf)
            End Sub
            ''' <summary>
            ''' The stub for the DoctorDetails set, which selects d._DoctorDetails.
            ''' </summary>
            Private Shared Sub _DoctorDetails_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, DoctorDetail).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback receives this instance's DoctorDetails field.
                c(d, d._DoctorDetails, sf)
            End Sub
            ''' <summary>
            ''' The stub for the Patient_Mores set, which selects d._Patient_Mores.
            ''' </summary>
            Private Shared Sub _Patient_Mores_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Patient_More).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback receives this instance's Patient_Mores field.
                c(d, d._Patient_Mores, sf)
            End Sub
            ''' <summary>
            ''' The stub for the Medications set and the final stub in this class.
            ''' </summary>
            Private Shared Sub _Medications_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of MEDDEXData.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of MEDDEXData, MEDDEXData.DetailsClass, Medication).Data), d As MEDDEXData.DetailsClass, sf As Object)
                ' The callback receives this instance's Medications field, which completes the
                ' link from MEDDEXData.Medications through the entry to its data.
                c(d, d._Medications, sf)
            End Sub
        End Class

    End Class

End Class
