''' <summary>
''' Entity for one doctor detail record, keyed by doctorno and doctorid. Every
''' public property keeps its value in DetailsClass storage, not in a field. The class
''' itself only wires each property to its shared entry.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class DoctorDetail
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of DoctorDetail, DoctorDetail.DetailsClass)

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
        ' Passes Nothing as the set, so both constructors share one body and every instance runs
        ' Initialize.
        Me.New(Nothing)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of DoctorDetail))
        ' VB requires MyBase.New to come first, so the base EntityObject exists before Initialize
        ' touches this instance.
        MyBase.New(entitySet)
        ' Prepares this instance's details. The doctorno and doctorid accessors below pass Me into
        ' EntityDetails and rely on this step having run.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).Initialize(Me)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            ' Returns the same shared Application.Current for every DoctorDetail.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Follows the entity set, then its data service, then the workspace that
            ' DataWorkspace's constructor stored on MEDDEXData. DirectCast throws
            ' InvalidCastException if that slot holds another type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property doctorno() As Integer
        Get
            ' Reads through the shared doctorno entry, whose get delegate reads
            ' ImplementationEntity.doctorno.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).GetValue(Of Integer)(Me, DoctorDetail.DetailsClass.PropertySetProperties.doctorno)
        End Get
        Set(ByVal value As Integer)
            ' Writes through the same entry. Its set delegate stores the value unchanged, and its
            ' change hook is empty.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).SetValue(Of Integer)(Me, DoctorDetail.DetailsClass.PropertySetProperties.doctorno, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
     System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property doctorid() As Byte()
        Get
            ' Byte() is a reference type, so unlike doctorno this property can read back Nothing.
            ' The array comes from ImplementationEntity.doctorid.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).GetValue(Of Byte())(Me, DoctorDetail.DetailsClass.PropertySetProperties.doctorid)
        End Get
        Set(ByVal value As Byte())
            ' The array reference passes through SetValue to _doctorid_SetImplementationValue,
            ' which assigns it to the implementation as given.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).SetValue(Of Byte())(Me, DoctorDetail.DetailsClass.PropertySetProperties.doctorid, value)
        End Set
    End Property

    ''' <summary>
    ''' Per-instance storage and metadata for one DoctorDetail. The Data fields hold each
    ''' property's state for this instance; the shared entries in PropertySetProperties
    ''' describe the properties once for all instances.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),
     System.Diagnostics.DebuggerNonUserCodeAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass, DoctorDetail.DetailsClass.IImplementation, DoctorDetail.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of DoctorDetail, DoctorDetail.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of DoctorDetail, DoctorDetail.DetailsClass))

        ''' <summary>
        ''' Assigned once in the shared constructor. It holds the creation and save hooks that
        ''' apply to every DoctorDetail.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __DoctorDetailEntry As Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).Entry
        ''' <summary>
        ''' Each Data field is reached by exactly one stub in PropertySetProperties, and its
        ''' type argument is the type of the property it backs.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _doctorno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer).Data
        ''' <summary>
        ''' Byte() storage for doctorid, reached only through _doctorid_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _doctorid As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte()).Data

        ''' <summary>
        ''' Runs once, before DetailsClass is first used. It builds the Entry and forces the
        ''' property entries into existence.
        ''' </summary>
        Shared Sub New()
            ' The delegates are, in order, the factory, the after-creation hook and the
            ' save-with-errors check, each with its own delegate type.
            __DoctorDetailEntry = New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of DoctorDetail, DoctorDetail.DetailsClass).Entry(
                New Func(Of Microsoft.LightSwitch.Framework.EntitySet(Of DoctorDetail), DoctorDetail)(AddressOf __DoctorDetail_CreateNew),
                New Action(Of DoctorDetail)(AddressOf __DoctorDetail_Created),
                New Func(Of DoctorDetail, Boolean)(AddressOf __DoctorDetail_AllowSaveWithErrors))
            ' Reading PropertySetProperties.doctorno makes that class run its shared initializers,
            ' so both entries exist when this constructor finishes. The local is not read again.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer).Entry = DoctorDetail.DetailsClass.PropertySetProperties.doctorno
        End Sub

        Private Shared Function __DoctorDetail_CreateNew(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of DoctorDetail)) As DoctorDetail
            ' Goes through the public constructor, so instances made by this factory also run
            ' Initialize.
            Return New DoctorDetail(entitySet)
        End Function

        ''' <summary>
        ''' Empty, so no values are assigned here when a DoctorDetail is created.
        ''' </summary>
        Private Shared Sub __DoctorDetail_Created(ByVal entity As DoctorDetail)
        End Sub

        Private Shared Function __DoctorDetail_AllowSaveWithErrors(ByVal entity As DoctorDetail) As Boolean

            ' Returns False for every DoctorDetail. The entity argument is not read.
            Return False
        End Function

        ''' <summary>
        ''' Empty, so the two Data fields keep their type defaults here.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base member only to narrow its type; the value returned is the base's own.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of DoctorDetail, DoctorDetail.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Same narrowing for the method set.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of DoctorDetail, DoctorDetail.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Narrowed so callers get doctorno and doctorid as typed properties instead of through
        ''' untyped lookups.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As DoctorDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),
         System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of DoctorDetail, DoctorDetail.DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property doctorno() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer)
                Get
                    ' GetItem finds the property by its shared entry. TryCast gives Nothing rather
                    ' than throwing on a type mismatch.
                    Return TryCast(MyBase.GetItem(DoctorDetail.DetailsClass.PropertySetProperties.doctorno), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property doctorid() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte())
                Get
                    ' Same lookup, typed for Byte() storage.
                    Return TryCast(MyBase.GetItem(DoctorDetail.DetailsClass.PropertySetProperties.doctorid), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte()))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Holds the shared entries, each created once for the type and used by every DoctorDetail.
        ''' Per-instance state stays in the Data fields of DetailsClass.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),
         System.Diagnostics.DebuggerNonUserCodeAttribute(),
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' The name string comes first, then the stub, read-only check, validation, get, set
            ''' and change hook. Each delegate is bound to the shared method with the doctorno
            ''' prefix.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly doctorno As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer).Entry(
                    "doctorno",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DoctorDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer).Data)(AddressOf _doctorno_Stub),
                    New Func(Of DoctorDetail, Boolean)(AddressOf _doctorno_ComputeIsReadOnly),
                    New Action(Of DoctorDetail, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _doctorno_Validate),
                    New Func(Of DoctorDetail.DetailsClass, Integer)(AddressOf _doctorno_GetImplementationValue),
                    New Action(Of DoctorDetail.DetailsClass, Integer)(AddressOf _doctorno_SetImplementationValue),
                    New Action(Of DoctorDetail)(AddressOf _doctorno_OnValueChanged))

            ''' <summary>
            ''' Same shape, with Byte() as the value type, so the get and set delegates carry
            ''' arrays.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly doctorid As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte()).Entry =
                New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte()).Entry(
                    "doctorid",
                    New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DoctorDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte()).Data)(AddressOf _doctorid_Stub),
                    New Func(Of DoctorDetail, Boolean)(AddressOf _doctorid_ComputeIsReadOnly),
                    New Action(Of DoctorDetail, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _doctorid_Validate),
                    New Func(Of DoctorDetail.DetailsClass, Byte())(AddressOf _doctorid_GetImplementationValue),
                    New Action(Of DoctorDetail.DetailsClass, Byte())(AddressOf _doctorid_SetImplementationValue),
                    New Action(Of DoctorDetail)(AddressOf _doctorid_OnValueChanged))

            ''' <summary>
            ''' Empty, because only the shared members are used.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Hands the framework the _doctorno field of the given details object together
            ''' with the state sf. A stub paired with another property's field would make two
            ''' properties share one slot.
            ''' </summary>
            Private Shared Sub _doctorno_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DoctorDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Integer).Data), ByVal d As DoctorDetail.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._doctorno, sf)
            End Sub

            Private Shared Function _doctorno_ComputeIsReadOnly(ByVal e As DoctorDetail) As Boolean
                ' Always returns False, so this code never marks doctorno read-only.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so no validation rules are added for doctorno here.
            ''' </summary>
            Private Shared Sub _doctorno_Validate(ByVal e As DoctorDetail, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _doctorno_GetImplementationValue(ByVal d As DoctorDetail.DetailsClass) As Integer
                ' ImplementationEntity is typed by IImplementation, so this is a direct read with
                ' no conversion.
                Return d.ImplementationEntity.doctorno
            End Function

            ''' <summary>
            ''' Writes to the backing implementation unchanged.
            ''' </summary>
            Private Shared Sub _doctorno_SetImplementationValue(ByVal d As DoctorDetail.DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.doctorno = v
            End Sub

            ''' <summary>
            ''' Empty, so a change to doctorno triggers no further work on the entity.
            ''' </summary>
            Private Shared Sub _doctorno_OnValueChanged(ByVal e As DoctorDetail)
            End Sub

            Private Shared Sub _doctorid_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DoctorDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of DoctorDetail, DoctorDetail.DetailsClass, Byte()).Data), ByVal d As DoctorDetail.DetailsClass, ByVal sf As Object)
                ' Same hand-off as _doctorno_Stub, but with the _doctorid field.
                c.Invoke(d, d._doctorid, sf)
            End Sub

            Private Shared Function _doctorid_ComputeIsReadOnly(ByVal e As DoctorDetail) As Boolean
                ' Always returns False, so doctorid is never read-only through this code.
                Return False
            End Function

            ''' <summary>
            ''' Empty, so this code adds no rule on the array's length, its content or a Nothing
            ''' value.
            ''' </summary>
            Private Shared Sub _doctorid_Validate(ByVal e As DoctorDetail, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _doctorid_GetImplementationValue(ByVal d As DoctorDetail.DetailsClass) As Byte()
                ' Returns the implementation's array reference directly.
                Return d.ImplementationEntity.doctorid
            End Function

            Private Shared Sub _doctorid_SetImplementationValue(ByVal d As DoctorDetail.DetailsClass, ByVal v As Byte())
                ' Assigns the given reference to the implementation, including Nothing.
                d.ImplementationEntity.doctorid = v
            End Sub

            ''' <summary>
            ''' Empty change hook.
            ''' </summary>
            Private Shared Sub _doctorid_OnValueChanged(ByVal e As DoctorDetail)
            End Sub
        End Class

        ''' <summary>
        ''' Contract for the object behind ImplementationEntity. The get and set delegates above
        ''' read and write its two properties.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' These types match the public properties, so the delegates pass values through with
            ''' no conversion.
            ''' </summary>
            Property doctorno() As Integer
            Property doctorid() As Byte()
        End Interface
    End Class
End Class
