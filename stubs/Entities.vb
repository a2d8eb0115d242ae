' Stand-in for the LightSwitch runtime: entities, their details and their property slots, as the
' project's generated entity code calls them.

Namespace Microsoft.LightSwitch.Framework.Base

    ''' <summary>
    ''' Base of every entity. The entity keeps no values itself: they are in its details'
    ''' implementation object.
    ''' </summary>
    Public MustInherit Class EntityObject(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New})
        Implements ITrackedEntity

        Private ReadOnly _entitySet As EntitySet(Of TEntity)
        Private _details As TDetails
        Private _state As EntityState = EntityState.Detached

        Protected Sub New(entitySet As EntitySet(Of TEntity))
            _entitySet = entitySet
        End Sub

        Public ReadOnly Property Details As TDetails
            Get
                Return _details
            End Get
        End Property

        Friend ReadOnly Property EntitySet As EntitySet(Of TEntity)
            Get
                Return _entitySet
            End Get
        End Property

        Friend Sub Attach(details As TDetails)
            _details = details
        End Sub

        ''' <summary>
        ''' Marks the entity for deletion by the next SaveChanges; one that was never saved is
        ''' dropped at once.
        ''' </summary>
        Public Sub Delete()
            If _state = EntityState.Added Then
                _state = EntityState.Detached
            ElseIf _state = EntityState.Unchanged OrElse _state = EntityState.Modified Then
                _state = EntityState.Deleted
            End If
        End Sub

        Friend Sub MarkModified()
            If _state = EntityState.Unchanged Then _state = EntityState.Modified
        End Sub

        Friend Property State As EntityState Implements ITrackedEntity.State
            Get
                Return _state
            End Get
            Set(value As EntityState)
                _state = value
            End Set
        End Property

        Friend ReadOnly Property DataService As IDataService
            Get
                Return _entitySet?.DataService
            End Get
        End Property

        ''' <summary>
        ''' Gives each store-generated key (a storage property without a setter) the next number.
        ''' </summary>
        Friend Sub GenerateKeys(nextKey As Func(Of Integer)) Implements ITrackedEntity.GenerateKeys
            Dim implementation As Object = _details.ImplementationObject
            For Each name As String In EntityDetails(Of TEntity, TDetails).GeneratedKeys
                implementation.GetType().GetProperty(name).SetValue(implementation, nextKey())
            Next
        End Sub
    End Class

End Namespace

Namespace Microsoft.LightSwitch.Details.Framework.Base

    Public Delegate Sub DetailsCallback(Of TDetails, TData)(details As TDetails, ByRef data As TData, state As Object)

    ''' <summary>
    ''' Hands one Data field of a details object to the callback, which fills it when empty.
    ''' </summary>
    Public Delegate Sub DetailsStub(Of TDetails, TData)(callback As DetailsCallback(Of TDetails, TData), details As TDetails, state As Object)

    Public MustInherit Class EntityDetails(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New})

        ''' <summary>
        ''' Names of the storage properties whose entry has no setter: the store numbers them.
        ''' </summary>
        Friend Shared ReadOnly GeneratedKeys As New List(Of String)

        Friend Entity As TEntity

        Friend MustOverride ReadOnly Property ImplementationObject As Object

        Friend MustOverride Sub CreateImplementation()

        Friend ReadOnly Property Self As TDetails
            Get
                Return DirectCast(CObj(Me), TDetails)
            End Get
        End Property

        Public Shared Sub Initialize(entity As TEntity)
            Dim details As New TDetails()
            details.Entity = entity
            entity.Attach(details)
            details.CreateImplementation()
            Owners.Add(details.ImplementationObject, entity)
        End Sub

        Public Shared Function GetValue(Of T)(entity As TEntity, entry As Object) As T
            Return DirectCast(DirectCast(entry, IReadableEntry(Of TDetails)).GetValue(entity.Details), T)
        End Function

        Public Shared Sub SetValue(Of T)(entity As TEntity, entry As Object, value As T)
            DirectCast(entry, IWritableEntry(Of TDetails)).SetValue(entity.Details, value)
            entity.MarkModified()
        End Sub

        ''' <summary>
        ''' The entity type's own hooks: how a set makes a new one and what runs once it is made.
        ''' </summary>
        Public NotInheritable Class Entry
            Public Sub New(createNew As Func(Of EntitySet(Of TEntity), TEntity), created As Action(Of TEntity), allowSaveWithErrors As Func(Of TEntity, Boolean))
                EntitySet(Of TEntity).CreateNew = createNew
                EntitySet(Of TEntity).Created = created
            End Sub
        End Class
    End Class

    Public MustInherit Class EntityDetails(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New}, TImplementation As {Class, IEntityImplementation}, TPropertySet As {EntityPropertySet(Of TEntity, TDetails), New}, TCommandSet As New, TMethodSet As New)
        Inherits EntityDetails(Of TEntity, TDetails)

        Private Shared _implementationType As Type
        Private _implementation As TImplementation
        Private ReadOnly _properties As New TPropertySet()
        Private ReadOnly _commands As New TCommandSet()
        Private ReadOnly _methods As New TMethodSet()

        Protected Sub New()
            _properties.Details = Self
        End Sub

        Public ReadOnly Property ImplementationEntity As TImplementation
            Get
                Return _implementation
            End Get
        End Property

        Friend Overrides ReadOnly Property ImplementationObject As Object
            Get
                Return _implementation
            End Get
        End Property

        ''' <summary>
        ''' The implementation object is an instance of the one class of the entity's assembly
        ''' that implements its IImplementation.
        ''' </summary>
        Friend Overrides Sub CreateImplementation()
            If _implementationType Is Nothing Then
                _implementationType = GetType(TImplementation).Assembly.GetTypes().Single(Function(t) t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(TImplementation).IsAssignableFrom(t))
            End If
            _implementation = DirectCast(Activator.CreateInstance(_implementationType), TImplementation)
        End Sub

        Public ReadOnly Property EntitySet As EntitySet(Of TEntity)
            Get
                Return Entity.EntitySet
            End Get
        End Property

        Public ReadOnly Property Properties As TPropertySet
            Get
                Return _properties
            End Get
        End Property

        Public ReadOnly Property Commands As TCommandSet
            Get
                Return _commands
            End Get
        End Property

        Public ReadOnly Property Methods As TMethodSet
            Get
                Return _methods
            End Get
        End Property

        ''' <summary>
        ''' The entity that a reference holds, from the implementation object it links to.
        ''' </summary>
        Public Function GetImplementationValue(Of T As EntityObject(Of T, TD), TD As {EntityDetails(Of T, TD), New})(entry As EntityReferenceProperty(Of TEntity, TDetails, T).Entry, data As EntityReferenceProperty(Of TEntity, TDetails, T).Data) As T
            Return Owners.EntityOf(Of T)(entry.GetCoreImplementationValue(Self))
        End Function

        ''' <summary>
        ''' Links this entity's implementation to that of the entity given, through the setter.
        ''' </summary>
        Public Sub SetImplementationValue(Of T As EntityObject(Of T, TD), TD As {EntityDetails(Of T, TD), New})(entry As EntityReferenceProperty(Of TEntity, TDetails, T).Entry, data As EntityReferenceProperty(Of TEntity, TDetails, T).Data, setter As Action(Of TImplementation, IEntityImplementation), value As T)
            setter(_implementation, If(value Is Nothing, Nothing, DirectCast(value.Details.ImplementationObject, IEntityImplementation)))
        End Sub

        ''' <summary>
        ''' A reference is read anew from the implementation on every get, so nothing is held
        ''' that would need refreshing.
        ''' </summary>
        Public Sub RefreshNavigationProperty(Of T As Class)(entry As EntityReferenceProperty(Of TEntity, TDetails, T).Entry, data As EntityReferenceProperty(Of TEntity, TDetails, T).Data)
        End Sub

        ''' <summary>
        ''' The entities of a collection: those of the entry's implementation collection that
        ''' belong to this entity's data service and are added or saved, not deleted.
        ''' </summary>
        Public Function GetReferencedEntities(Of T As EntityObject(Of T, TD), TD As {EntityDetails(Of T, TD), New})(entry As EntityCollectionProperty(Of TEntity, TDetails, T).Entry) As IEnumerable(Of T)
            Dim found As New List(Of T)
            Dim service As IDataService = Entity.DataService
            For Each implementation As Object In entry.GetEntityCollection(Self)
                Dim linked As T = Owners.EntityOf(Of T)(implementation)
                Dim state As EntityState = linked.State
                If service IsNot Nothing AndAlso linked.DataService Is service AndAlso (state = EntityState.Added OrElse state = EntityState.Unchanged OrElse state = EntityState.Modified) Then
                    found.Add(linked)
                End If
            Next
            Return found
        End Function
    End Class

    ''' <summary>
    ''' Base of each entity's PropertySet: GetItem gives the per-instance item of an entry.
    ''' </summary>
    Public MustInherit Class EntityPropertySet(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New})
        Friend Details As TDetails

        Protected Function GetItem(entry As Object) As Object
            Return DirectCast(entry, IItemEntry(Of TDetails)).GetItem(Details)
        End Function
    End Class

    Public NotInheritable Class BusinessDetails(Of TEntity, TDetails)
        ''' <summary>
        ''' Keeps the day and drops the time of day.
        ''' </summary>
        Public Shared Function TruncateDate(value As Date) As Date
            Return value.Date
        End Function

        Public Shared Function TruncateDate(value As Date?) As Date?
            If value.HasValue Then Return value.Value.Date
            Return Nothing
        End Function
    End Class

End Namespace
