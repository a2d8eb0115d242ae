' Defines Patient_More, an entity that stores a patient number, a caution note, blood type,
' smoking and drinking details, a lactation flag and two last-test dates, and links to one Patient
' entity. It sits on the LightSwitch EntityObject and EntityDetails framework. None of the public
' properties stores anything itself: each getter and setter calls EntityDetails.GetValue or
' SetValue with a shared Entry from PropertySetProperties. The framework then uses that entry's
' hook methods to reach the per-instance storage field in DetailsClass and the backing object that
' implements IImplementation. PropertySet exposes the same properties as typed framework property
' objects. The DetailsClass shared constructor makes sure every shared Entry exists before any
' instance needs one.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Base


''' <summary>
''' Sealed entity type. Its two EntityObject type arguments tie it to its own DetailsClass, through
''' which all storage, metadata and validation for its properties flow.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class Patient_More
    Inherits EntityObject(Of Patient_More, Patient_More.DetailsClass)
    
    
    ''' <summary>
    ''' Parameterless form. It delegates to the entity-set constructor, so both construction paths
    ''' share the same base call and Initialize step.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' Passes Nothing as the entity set, so an instance built this way starts with no set.
        Me.New(Nothing)
    End Sub
    
    ''' <summary>
    ''' Main constructor, also used by the __Patient_More_CreateNew factory, so every instance made
    ''' through the framework or by hand ends up here.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Patient_More))
        ' The base constructor runs first, as VB requires, so the entity object exists before its
        ' details are attached on the next line.
        MyBase.New(entitySet)
        ' Attaches the details object to this instance. Every property accessor in this class
        ' passes Me into EntityDetails, so this step keeps its place right after the base call.
        Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).Initialize(Me)
    End Sub
    
    ''' <summary>
    ''' Returns the shared current application. The value does not depend on this instance or on the
    ''' set it belongs to.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property
    
    ''' <summary>
    ''' Finds the workspace by walking from this entity's details to its entity set, then to that
    ''' set's data service, then to the service's workspace, and casting the result. The answer
    ''' follows whichever set the entity belongs to, and CType throws InvalidCastException if the
    ''' workspace found is not this application's DataWorkspace type.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            Return CType(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace,DataWorkspace)
        End Get
    End Property
    
    ''' <summary>
    ''' A plain Integer, not Nullable, so unlike every other number property here it cannot hold
    ''' Nothing. Its hooks further down neither validate it nor make it read-only.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property patientno() As Integer
        Get
            ' Reads through the shared patientno entry, which carries the hooks that lead from the
            ' shared metadata to this instance's storage field and backing object.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Integer)(Me, Patient_More.DetailsClass.PropertySetProperties.patientno)
        End Get
        Set
            ' Writes go through SetValue with the same entry. That entry's Validate and
            ' OnValueChanged hooks are both empty for this property.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Integer)(Me, Patient_More.DetailsClass.PropertySetProperties.patientno, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text field. Reads and writes pass through the CautionNote entry in the same way as
    ''' patientno.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property CautionNote() As String
        Get
            ' Strings here may be Nothing or empty. No validation hook below rejects either,
            ' and both are stored as given.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.CautionNote)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.CautionNote, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a String, and nothing in this class limits it to a fixed list. Any text, for
    ''' example "XYZ", is kept exactly as given.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property BloodType() As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.BloodType)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.BloodType, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state value: True, False or Nothing. Code that reads it has to handle the unset case,
    ''' for example with HasValue or GetValueOrDefault.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property SmokingStatus() As Global.System.Nullable(Of Boolean)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Boolean))(Me, Patient_More.DetailsClass.PropertySetProperties.SmokingStatus)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Boolean))(Me, Patient_More.DetailsClass.PropertySetProperties.SmokingStatus, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable count with no rule tying it to SmokingStatus. SmokingStatus = False together with
    ''' SmokingPerDay = 20 is accepted, because every Validate hook in this class is empty.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property SmokingPerDay() As Global.System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Integer))(Me, Patient_More.DetailsClass.PropertySetProperties.SmokingPerDay)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Integer))(Me, Patient_More.DetailsClass.PropertySetProperties.SmokingPerDay, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Text companion to the two smoking fields. It is stored as given, with no length or content
    ''' check here.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property SmokingNotes() As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.SmokingNotes)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.SmokingNotes, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Same three-state Nullable(Of Boolean) shape as SmokingStatus, with the same need to handle
    ''' Nothing when reading.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property DrinksAlcohol() As Global.System.Nullable(Of Boolean)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Boolean))(Me, Patient_More.DetailsClass.PropertySetProperties.DrinksAlcohol)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Boolean))(Me, Patient_More.DetailsClass.PropertySetProperties.DrinksAlcohol, value)
        End Set
    End Property
    
    ''' <summary>
    ''' A Nullable(Of Integer) like SmokingPerDay, and likewise not range-checked here, so 0, -3 and
    ''' Nothing are all stored as given.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property DrinksPerWeek() As Global.System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Integer))(Me, Patient_More.DetailsClass.PropertySetProperties.DrinksPerWeek)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Integer))(Me, Patient_More.DetailsClass.PropertySetProperties.DrinksPerWeek, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Spelled DrinksNote, singular, while the smoking text field is SmokingNotes, plural. The same
    ''' spelling appears in the entry name strings, the hooks and IImplementation, so it is used as
    ''' written everywhere.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property DrinksNote() As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.DrinksNote)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of String)(Me, Patient_More.DetailsClass.PropertySetProperties.DrinksNote, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable(Of Boolean). Nothing in this class ties it to any other field of the entity.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property Lactating() As Global.System.Nullable(Of Boolean)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Boolean))(Me, Patient_More.DetailsClass.PropertySetProperties.Lactating)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Boolean))(Me, Patient_More.DetailsClass.PropertySetProperties.Lactating, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable(Of Date). Its set hook passes the value through TruncateDate, so the backing object
    ''' receives TruncateDate's result rather than the raw value assigned here.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property LastPAPDate() As Global.System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Date))(Me, Patient_More.DetailsClass.PropertySetProperties.LastPAPDate)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Date))(Me, Patient_More.DetailsClass.PropertySetProperties.LastPAPDate, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Handled like LastPAPDate, including the TruncateDate step on the way to the backing object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property LastBloodSugarTestDate() As Global.System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Global.System.Nullable(Of Date))(Me, Patient_More.DetailsClass.PropertySetProperties.LastBloodSugarTestDate)
        End Get
        Set
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Global.System.Nullable(Of Date))(Me, Patient_More.DetailsClass.PropertySetProperties.LastBloodSugarTestDate, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Reference to the related Patient entity rather than a stored scalar. Its entry is an
    ''' EntityReferenceProperty, which adds hooks to fetch the raw backing link and to refresh it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property Patient() As Patient
        Get
            ' Typed Patient here, while IImplementation holds the link as a bare
            ' IEntityImplementation. The reference hooks in PropertySetProperties convert between
            ' the two.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).GetValue(Of Patient)(Me, Patient_More.DetailsClass.PropertySetProperties.Patient)
        End Get
        Set
            ' No hook in this class rejects any value here, including Nothing, because
            ' _Patient_Validate is empty.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).SetValue(Of Patient)(Me, Patient_More.DetailsClass.PropertySetProperties.Patient, value)
        End Set
    End Property
    
    ''' <summary>
    ''' Per-instance companion of Patient_More, attached by the Initialize call in the entity
    ''' constructor. It owns the storage field for every property and exposes typed Commands,
    ''' Methods and Properties. Its generic arguments name IImplementation and PropertySet, which is
    ''' how the base class knows the backing object's shape and which property set type to build.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass, Patient_More.DetailsClass.IImplementation, Patient_More.DetailsClass.PropertySet, Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Patient_More, Patient_More.DetailsClass), Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Patient_More, Patient_More.DetailsClass))
        
        ''' <summary>
        ''' Shared across all instances, not per instance. This one entry holds the create, created
        ''' and allow-save-with-errors callbacks for the whole type, and it is set once in the
        ''' shared constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __Patient_MoreEntry As Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).Entry
        
        ''' <summary>
        ''' One Data field per property holds that property's per-instance state. The framework
        ''' reaches each field through the matching _Stub hook in PropertySetProperties, which can
        ''' see these private fields because it is nested here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _patientno As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Integer).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CautionNote As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _BloodType As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SmokingStatus As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SmokingPerDay As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _SmokingNotes As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DrinksAlcohol As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DrinksPerWeek As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _DrinksNote As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Lactating As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Data
        
        ''' <summary>
        ''' The two date fields are plain Nullable(Of Date) storage. Their truncation happens in the
        ''' set hooks, not in these fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _LastPAPDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)).Data
        
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _LastBloodSugarTestDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)).Data
        
        ''' <summary>
        ''' The only reference-type storage field. It uses EntityReferenceProperty Data instead of
        ''' EntityStorageProperty Data, to match the Patient entry, and the Patient Stub, get, set
        ''' and Refresh hooks all pass this field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Patient As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient_More, Patient_More.DetailsClass, Patient).Data
        
        ''' <summary>
        ''' Runs once for the type, before the first use of DetailsClass.
        ''' </summary>
        Shared Sub New()
            ' Builds the type-wide entry from the three shared callbacks below. The Entry
            ' constructor takes them as delegates, so each target keeps the signature it has now.
            __Patient_MoreEntry = New Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient_More, Patient_More.DetailsClass).Entry(AddressOf __Patient_More_CreateNew, AddressOf __Patient_More_Created, AddressOf __Patient_More_AllowSaveWithErrors)
            ' Reading a shared field of PropertySetProperties makes the runtime initialize that
            ' class. This ensures every property Entry exists by the time DetailsClass is ready.
            ' The local variable is not used again.
            Dim initializeEntry As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Integer).Entry = Patient_More.DetailsClass.PropertySetProperties.patientno
        End Sub
        
        ''' <summary>
        ''' Factory that builds a new entity inside a given set. It uses the set-taking constructor,
        ''' so Initialize runs for these instances too.
        ''' </summary>
        Private Shared Function __Patient_More_CreateNew(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Patient_More)) As Patient_More
            Return New Patient_More(entitySet)
        End Function
        
        ''' <summary>
        ''' Receives each newly created entity. Its body is empty, so nothing is set on a new entity
        ''' at this point.
        ''' </summary>
        Private Shared Sub __Patient_More_Created(ByVal entity As Patient_More)
        End Sub
        
        ''' <summary>
        ''' Returns False whatever the entity holds, so the answer does not depend on which
        ''' properties have errors or how many there are.
        ''' </summary>
        Private Shared Function __Patient_More_AllowSaveWithErrors(ByVal entity As Patient_More) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Public parameterless constructor that only calls the base, so a details object can be
        ''' made with no arguments.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Shadows the base member to return the same object under its concrete EntityCommandSet
        ''' type. No new state is involved.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Patient_More, Patient_More.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        ''' <summary>
        ''' Like Commands: the base object returned under its concrete EntityMethodSet type.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Patient_More, Patient_More.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the base Properties typed as this file's PropertySet, so callers can write
        ''' Details.Properties.BloodType without a cast.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Patient_More.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view over the framework's property collection. Each read-only member looks up the
        ''' item registered under the matching PropertySetProperties entry and returns it with its
        ''' concrete property type.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Patient_More, Patient_More.DetailsClass)
            
            Public Sub New()
                MyBase.New
            End Sub
            
            Public ReadOnly Property patientno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Integer)
                Get
                    ' TryCast returns Nothing instead of throwing when the item found is not of
                    ' the expected type, so callers of these members must allow for a Nothing
                    ' result.
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.patientno),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Integer))
                End Get
            End Property
            
            Public ReadOnly Property CautionNote() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.CautionNote),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property BloodType() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.BloodType),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property SmokingStatus() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.SmokingStatus),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)))
                End Get
            End Property
            
            Public ReadOnly Property SmokingPerDay() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.SmokingPerDay),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)))
                End Get
            End Property
            
            Public ReadOnly Property SmokingNotes() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.SmokingNotes),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property DrinksAlcohol() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.DrinksAlcohol),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)))
                End Get
            End Property
            
            Public ReadOnly Property DrinksPerWeek() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.DrinksPerWeek),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)))
                End Get
            End Property
            
            Public ReadOnly Property DrinksNote() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.DrinksNote),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property Lactating() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.Lactating),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)))
                End Get
            End Property
            
            Public ReadOnly Property LastPAPDate() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.LastPAPDate),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)))
                End Get
            End Property
            
            Public ReadOnly Property LastBloodSugarTestDate() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date))
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.LastBloodSugarTestDate),Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)))
                End Get
            End Property
            
            ''' <summary>
            ''' The only member here that returns an EntityReferenceProperty. Every other member
            ''' returns an EntityStorageProperty.
            ''' </summary>
            Public ReadOnly Property Patient() As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient_More, Patient_More.DetailsClass, Patient)
                Get
                    Return TryCast(MyBase.GetItem(Patient_More.DetailsClass.PropertySetProperties.Patient),Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient_More, Patient_More.DetailsClass, Patient))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Friend holder of one shared Entry per property, plus the hook methods each entry points
        ''' to. It ties each property name to its behaviour, and the entity accessors, PropertySet
        ''' and the DetailsClass shared constructor all use these entries.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend Class PropertySetProperties
            
            ''' <summary>
            ''' Arguments, in order: the property name, then the Stub, ComputeIsReadOnly, Validate,
            ''' GetImplementationValue, SetImplementationValue and OnValueChanged hooks. The name
            ''' string equals the entity property's name.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly patientno As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Integer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Integer).Entry("patientno", AddressOf _patientno_Stub, AddressOf _patientno_ComputeIsReadOnly, AddressOf _patientno_Validate, AddressOf _patientno_GetImplementationValue, AddressOf _patientno_SetImplementationValue, AddressOf _patientno_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly CautionNote As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry("CautionNote", AddressOf _CautionNote_Stub, AddressOf _CautionNote_ComputeIsReadOnly, AddressOf _CautionNote_Validate, AddressOf _CautionNote_GetImplementationValue, AddressOf _CautionNote_SetImplementationValue, AddressOf _CautionNote_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly BloodType As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry("BloodType", AddressOf _BloodType_Stub, AddressOf _BloodType_ComputeIsReadOnly, AddressOf _BloodType_Validate, AddressOf _BloodType_GetImplementationValue, AddressOf _BloodType_SetImplementationValue, AddressOf _BloodType_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly SmokingStatus As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Entry("SmokingStatus", AddressOf _SmokingStatus_Stub, AddressOf _SmokingStatus_ComputeIsReadOnly, AddressOf _SmokingStatus_Validate, AddressOf _SmokingStatus_GetImplementationValue, AddressOf _SmokingStatus_SetImplementationValue, AddressOf _SmokingStatus_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly SmokingPerDay As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)).Entry("SmokingPerDay", AddressOf _SmokingPerDay_Stub, AddressOf _SmokingPerDay_ComputeIsReadOnly, AddressOf _SmokingPerDay_Validate, AddressOf _SmokingPerDay_GetImplementationValue, AddressOf _SmokingPerDay_SetImplementationValue, AddressOf _SmokingPerDay_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly SmokingNotes As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry("SmokingNotes", AddressOf _SmokingNotes_Stub, AddressOf _SmokingNotes_ComputeIsReadOnly, AddressOf _SmokingNotes_Validate, AddressOf _SmokingNotes_GetImplementationValue, AddressOf _SmokingNotes_SetImplementationValue, AddressOf _SmokingNotes_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly DrinksAlcohol As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Entry("DrinksAlcohol", AddressOf _DrinksAlcohol_Stub, AddressOf _DrinksAlcohol_ComputeIsReadOnly, AddressOf _DrinksAlcohol_Validate, AddressOf _DrinksAlcohol_GetImplementationValue, AddressOf _DrinksAlcohol_SetImplementationValue, AddressOf _DrinksAlcohol_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly DrinksPerWeek As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Integer)).Entry("DrinksPerWeek", AddressOf _DrinksPerWeek_Stub, AddressOf _DrinksPerWeek_ComputeIsReadOnly, AddressOf _DrinksPerWeek_Validate, AddressOf _DrinksPerWeek_GetImplementationValue, AddressOf _DrinksPerWeek_SetImplementationValue, AddressOf _DrinksPerWeek_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly DrinksNote As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, String).Entry("DrinksNote", AddressOf _DrinksNote_Stub, AddressOf _DrinksNote_ComputeIsReadOnly, AddressOf _DrinksNote_Validate, AddressOf _DrinksNote_GetImplementationValue, AddressOf _DrinksNote_SetImplementationValue, AddressOf _DrinksNote_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Lactating As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Boolean)).Entry("Lactating", AddressOf _Lactating_Stub, AddressOf _Lactating_ComputeIsReadOnly, AddressOf _Lactating_Validate, AddressOf _Lactating_GetImplementationValue, AddressOf _Lactating_SetImplementationValue, AddressOf _Lactating_OnValueChanged)
            
            ''' <summary>
            ''' Same seven arguments as the other storage entries. The TruncateDate step lives
            ''' inside the set hook this entry names, not in the entry itself.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly LastPAPDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)).Entry("LastPAPDate", AddressOf _LastPAPDate_Stub, AddressOf _LastPAPDate_ComputeIsReadOnly, AddressOf _LastPAPDate_Validate, AddressOf _LastPAPDate_GetImplementationValue, AddressOf _LastPAPDate_SetImplementationValue, AddressOf _LastPAPDate_OnValueChanged)
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly LastBloodSugarTestDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, Patient_More.DetailsClass, Global.System.Nullable(Of Date)).Entry("LastBloodSugarTestDate", AddressOf _LastBloodSugarTestDate_Stub, AddressOf _LastBloodSugarTestDate_ComputeIsReadOnly, AddressOf _LastBloodSugarTestDate_Validate, AddressOf _LastBloodSugarTestDate_GetImplementationValue, AddressOf _LastBloodSugarTestDate_SetImplementationValue, AddressOf _LastBloodSugarTestDate_OnValueChanged)
            
            ''' <summary>
            ''' Reference entries take nine arguments. Compared with storage entries they add
            ''' GetCoreImplementationValue before GetImplementationValue, and Refresh before
            ''' OnValueChanged.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Patient As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient_More, Patient_More.DetailsClass, Patient).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient_More, Patient_More.DetailsClass, Patient).Entry("Patient", AddressOf _Patient_Stub, AddressOf _Patient_ComputeIsReadOnly, AddressOf _Patient_Validate, AddressOf _Patient_GetCoreImplementationValue, AddressOf _Patient_GetImplementationValue, AddressOf _Patient_SetImplementationValue, AddressOf _Patient_Refresh, AddressOf _Patient_OnValueChanged)
            
            ''' <summary>
            ''' Gives the framework's callback c this instance's _patientno field together with the
            ''' sf argument. The shared entry holds no instance data, so per-instance storage is
            ''' reached through this hook.
            ''' </summary>
            Private Shared Sub _patientno_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._patientno, sf)
            End Sub
            
            ''' <summary>
            ''' Always False, whatever e holds, so this hook never makes patientno read-only.
            ''' </summary>
            Private Shared Function _patientno_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty, so it adds nothing to r. No value of patientno, whether 0, negative or
            ''' Integer.MaxValue, gets a validation result from this hook.
            ''' </summary>
            Private Shared Sub _patientno_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Reads straight from the backing object through IImplementation, with no conversion.
            ''' </summary>
            Private Shared Function _patientno_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.patientno
            End Function
            
            ''' <summary>
            ''' Writes straight to the backing object. Unlike the two date hooks, there is no
            ''' TruncateDate step.
            ''' </summary>
            Private Shared Sub _patientno_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.patientno = v
            End Sub
            
            ''' <summary>
            ''' Empty, so a change to patientno triggers nothing further from this class.
            ''' </summary>
            Private Shared Sub _patientno_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _CautionNote_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._CautionNote, sf)
            End Sub
            
            ''' <summary>
            ''' Same constant False as the patientno hook. Each property has its own copy, so one
            ''' can be changed without affecting the others.
            ''' </summary>
            Private Shared Function _CautionNote_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty validation, so there is no length limit here. A string of any length reaches
            ''' the backing object as far as this class is concerned.
            ''' </summary>
            Private Shared Sub _CautionNote_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _CautionNote_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.CautionNote
            End Function
            
            Private Shared Sub _CautionNote_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.CautionNote = v
            End Sub
            
            Private Shared Sub _CautionNote_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _BloodType_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._BloodType, sf)
            End Sub
            
            Private Shared Function _BloodType_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' No check against a list of blood groups. Any string, or Nothing, passes this hook.
            ''' </summary>
            Private Shared Sub _BloodType_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _BloodType_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.BloodType
            End Function
            
            ''' <summary>
            ''' v is assigned without trimming or case change, so " a+ " is stored as " a+ ".
            ''' </summary>
            Private Shared Sub _BloodType_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.BloodType = v
            End Sub
            
            Private Shared Sub _BloodType_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _SmokingStatus_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Boolean)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._SmokingStatus, sf)
            End Sub
            
            Private Shared Function _SmokingStatus_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty, so SmokingStatus and SmokingPerDay are never checked against each other here.
            ''' </summary>
            Private Shared Sub _SmokingStatus_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _SmokingStatus_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Boolean)
                Return d.ImplementationEntity.SmokingStatus
            End Function
            
            ''' <summary>
            ''' The Nullable(Of Boolean) passes through as is, so Nothing stays Nothing on the
            ''' backing object rather than becoming False.
            ''' </summary>
            Private Shared Sub _SmokingStatus_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Boolean))
                d.ImplementationEntity.SmokingStatus = v
            End Sub
            
            Private Shared Sub _SmokingStatus_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _SmokingPerDay_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Integer)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._SmokingPerDay, sf)
            End Sub
            
            Private Shared Function _SmokingPerDay_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty. Values such as 0, -1 and Integer.MaxValue are all passed through without a
            ''' result being added to r.
            ''' </summary>
            Private Shared Sub _SmokingPerDay_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _SmokingPerDay_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Integer)
                Return d.ImplementationEntity.SmokingPerDay
            End Function
            
            ''' <summary>
            ''' Writes v as is, so Nothing is kept as Nothing rather than becoming 0.
            ''' </summary>
            Private Shared Sub _SmokingPerDay_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Integer))
                d.ImplementationEntity.SmokingPerDay = v
            End Sub
            
            Private Shared Sub _SmokingPerDay_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            ''' <summary>
            ''' Same shape as every other storage stub; only the field handed to c changes.
            ''' </summary>
            Private Shared Sub _SmokingNotes_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._SmokingNotes, sf)
            End Sub
            
            Private Shared Function _SmokingNotes_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            Private Shared Sub _SmokingNotes_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _SmokingNotes_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.SmokingNotes
            End Function
            
            Private Shared Sub _SmokingNotes_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.SmokingNotes = v
            End Sub
            
            Private Shared Sub _SmokingNotes_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _DrinksAlcohol_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Boolean)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._DrinksAlcohol, sf)
            End Sub
            
            Private Shared Function _DrinksAlcohol_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty. DrinksAlcohol = False together with DrinksPerWeek = 7 is accepted by this
            ''' class.
            ''' </summary>
            Private Shared Sub _DrinksAlcohol_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _DrinksAlcohol_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Boolean)
                Return d.ImplementationEntity.DrinksAlcohol
            End Function
            
            Private Shared Sub _DrinksAlcohol_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Boolean))
                d.ImplementationEntity.DrinksAlcohol = v
            End Sub
            
            Private Shared Sub _DrinksAlcohol_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _DrinksPerWeek_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Integer)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._DrinksPerWeek, sf)
            End Sub
            
            Private Shared Function _DrinksPerWeek_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            Private Shared Sub _DrinksPerWeek_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Returns the backing value unchanged, so a stored 14 comes back as 14.
            ''' </summary>
            Private Shared Function _DrinksPerWeek_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Integer)
                Return d.ImplementationEntity.DrinksPerWeek
            End Function
            
            Private Shared Sub _DrinksPerWeek_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Integer))
                d.ImplementationEntity.DrinksPerWeek = v
            End Sub
            
            Private Shared Sub _DrinksPerWeek_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _DrinksNote_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._DrinksNote, sf)
            End Sub
            
            Private Shared Function _DrinksNote_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            Private Shared Sub _DrinksNote_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _DrinksNote_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.DrinksNote
            End Function
            
            Private Shared Sub _DrinksNote_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.DrinksNote = v
            End Sub
            
            Private Shared Sub _DrinksNote_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _Lactating_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Boolean)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Lactating, sf)
            End Sub
            
            ''' <summary>
            ''' Always False. Nothing here makes Lactating read-only based on other fields of e.
            ''' </summary>
            Private Shared Function _Lactating_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty, and no other field is consulted, so True, False and Nothing are all accepted.
            ''' </summary>
            Private Shared Sub _Lactating_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _Lactating_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Boolean)
                Return d.ImplementationEntity.Lactating
            End Function
            
            Private Shared Sub _Lactating_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Boolean))
                d.ImplementationEntity.Lactating = v
            End Sub
            
            Private Shared Sub _Lactating_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _LastPAPDate_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Date)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._LastPAPDate, sf)
            End Sub
            
            Private Shared Function _LastPAPDate_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty, so neither a date in the future nor Nothing is rejected here.
            ''' </summary>
            Private Shared Sub _LastPAPDate_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Reads the backing value with no second TruncateDate. Only the set hook below applies
            ''' it.
            ''' </summary>
            Private Shared Function _LastPAPDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Date)
                Return d.ImplementationEntity.LastPAPDate
            End Function
            
            Private Shared Sub _LastPAPDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Date))
                ' Applies BusinessDetails.TruncateDate to v before the assignment, so the backing
                ' object receives the truncated value. The non-date set hooks assign v directly.
                d.ImplementationEntity.LastPAPDate = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of Patient_More, DetailsClass).TruncateDate(v)
            End Sub
            
            Private Shared Sub _LastPAPDate_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            Private Shared Sub _LastBloodSugarTestDate_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient_More, DetailsClass, Global.System.Nullable(Of Date)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._LastBloodSugarTestDate, sf)
            End Sub
            
            Private Shared Function _LastBloodSugarTestDate_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' No ordering rule links this date with LastPAPDate. Neither date is checked here at
            ''' all.
            ''' </summary>
            Private Shared Sub _LastBloodSugarTestDate_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            Private Shared Function _LastBloodSugarTestDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Date)
                Return d.ImplementationEntity.LastBloodSugarTestDate
            End Function
            
            Private Shared Sub _LastBloodSugarTestDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Date))
                ' Same TruncateDate step as LastPAPDate. These two set hooks are the only ones in
                ' this class that change the value before storing it.
                d.ImplementationEntity.LastBloodSugarTestDate = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of Patient_More, DetailsClass).TruncateDate(v)
            End Sub
            
            Private Shared Sub _LastBloodSugarTestDate_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
            ''' <summary>
            ''' Hands c the EntityReferenceProperty Data field rather than a storage Data field.
            ''' </summary>
            Private Shared Sub _Patient_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient_More, DetailsClass, Patient).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Patient, sf)
            End Sub
            
            ''' <summary>
            ''' Always False, so as far as this hook goes the link to Patient can be changed at any
            ''' time.
            ''' </summary>
            Private Shared Function _Patient_ComputeIsReadOnly(ByVal e As Patient_More) As Boolean
                Return False
            End Function
            
            ''' <summary>
            ''' Empty, so a missing Patient (Nothing) gets no result from this hook.
            ''' </summary>
            Private Shared Sub _Patient_Validate(ByVal e As Patient_More, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Returns the backing object's Patient link as a bare IEntityImplementation, without
            ''' turning it into a Patient entity.
            ''' </summary>
            Private Shared Function _Patient_GetCoreImplementationValue(ByVal d As DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
                Return d.ImplementationEntity.Patient
            End Function
            
            ''' <summary>
            ''' Turns the backing link into a Patient entity. As a value, Patient here names this
            ''' class's shared Patient entry; as a type argument, it names the entity type.
            ''' d._Patient is the per-instance reference state.
            ''' </summary>
            Private Shared Function _Patient_GetImplementationValue(ByVal d As DetailsClass) As Patient
                Return d.GetImplementationValue(Of Patient,Patient.DetailsClass)(Patient, d._Patient)
            End Function
            
            Private Shared Sub _Patient_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Patient)
                ' The lambda is how the backing link is written. It receives the IImplementation
                ' object i and ev, the implementation of the new Patient, and assigns ev to
                ' i.Patient, because the backing property holds an IEntityImplementation rather
                ' than a Patient.
                d.SetImplementationValue(Of Patient,Patient.DetailsClass)(Patient, d._Patient, Sub(i As IImplementation, ev As Global.Microsoft.LightSwitch.Internal.IEntityImplementation) i.Patient = ev, v)
            End Sub
            
            ''' <summary>
            ''' Asks the framework to reload this navigation value, using the same entry and
            ''' per-instance field as the get and set hooks.
            ''' </summary>
            Private Shared Sub _Patient_Refresh(ByVal d As DetailsClass)
                d.RefreshNavigationProperty(Of Patient)(Patient, d._Patient)
            End Sub
            
            ''' <summary>
            ''' Empty, so a change of Patient triggers nothing further from this class.
            ''' </summary>
            Private Shared Sub _Patient_OnValueChanged(ByVal e As Patient_More)
            End Sub
            
        End Class
        
        ''' <summary>
        ''' Contract for the backing object. Every GetImplementationValue and SetImplementationValue
        ''' hook reads or writes it through d.ImplementationEntity. Each scalar type here matches
        ''' the entity property, storage field and entry for the same name, so a type change has to
        ''' be made in all four places together.
        ''' </summary>
        Public Interface IImplementation
             Inherits Global.Microsoft.LightSwitch.Internal.IEntityImplementation
            
            Property patientno() As Integer
            
            Property CautionNote() As String
            
            Property BloodType() As String
            
            Property SmokingStatus() As Global.System.Nullable(Of Boolean)
            
            Property SmokingPerDay() As Global.System.Nullable(Of Integer)
            
            Property SmokingNotes() As String
            
            Property DrinksAlcohol() As Global.System.Nullable(Of Boolean)
            
            Property DrinksPerWeek() As Global.System.Nullable(Of Integer)
            
            Property DrinksNote() As String
            
            Property Lactating() As Global.System.Nullable(Of Boolean)
            
            ''' <summary>
            ''' The two date members receive whatever the set hooks pass them, which is
            ''' TruncateDate's output rather than the value assigned on the entity.
            ''' </summary>
            Property LastPAPDate() As Global.System.Nullable(Of Date)
            
            Property LastBloodSugarTestDate() As Global.System.Nullable(Of Date)
            
            ''' <summary>
            ''' Held as IEntityImplementation, not Patient. _Patient_GetImplementationValue converts
            ''' it to a Patient, and the lambda in _Patient_SetImplementationValue converts a
            ''' Patient back.
            ''' </summary>
            Property Patient() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
        End Interface
    End Class
End Class
