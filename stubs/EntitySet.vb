' Stand-in for the LightSwitch runtime: an entity set of a data service, holding the entities
' added to it and those saved, in memory for the life of the data service.

Namespace Microsoft.LightSwitch.Framework

    Public NotInheritable Class EntitySet(Of TEntity As Class)
        Implements ISavableSet

        ''' <summary>
        ''' Set by the entity's Entry: how a set makes a new entity and what runs once it is made.
        ''' </summary>
        Friend Shared CreateNew As Func(Of EntitySet(Of TEntity), TEntity)
        Friend Shared Created As Action(Of TEntity)

        Private ReadOnly _service As IDataService
        Private ReadOnly _name As String
        Private ReadOnly _entities As New List(Of TEntity)
        Private _lastKey As Integer

        Friend Sub New(service As IDataService, name As String)
            _service = service
            _name = name
        End Sub

        ''' <summary>
        ''' The set is its own details object.
        ''' </summary>
        Public ReadOnly Property Details As EntitySet(Of TEntity)
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property DataService As IDataService
            Get
                Return _service
            End Get
        End Property

        ''' <summary>
        ''' Makes a new entity through its Entry; it is inserted by the next SaveChanges.
        ''' </summary>
        Public Function AddNew() As TEntity
            If CreateNew Is Nothing Then
                RuntimeHelpers.RunClassConstructor(GetType(TEntity).BaseType.GetGenericArguments()(1).TypeHandle)
            End If
            Dim entity As TEntity = CreateNew(Me)
            TrackingOf(entity).State = EntityState.Added
            _entities.Add(entity)
            Created(entity)
            Return entity
        End Function

        ''' <summary>
        ''' The saved entities of the set, through the server's "_All" query hooks.
        ''' </summary>
        Public Function GetQuery() As IQueryable(Of TEntity)
            Return DirectCast(Execute(_name & "_All", New Object() {}, New String() {}, Function(found) found.ToList().AsQueryable()), IQueryable(Of TEntity))
        End Function

        Private Shared Function TrackingOf(entity As TEntity) As ITrackedEntity
            Return DirectCast(entity, ITrackedEntity)
        End Function

        Private Function Hooks() As IEntitySetHooks(Of TEntity)
            Return HookRegistry.Find(Of IEntitySetHooks(Of TEntity))(_service.GetType(), _name)
        End Function

        Private Function NextKey() As Integer
            _lastKey += 1
            Return _lastKey
        End Function

        ''' <summary>
        ''' Runs a query of this set: the set's CanRead is the decision handed to the query's
        ''' CanExecute, the query's PreprocessQuery gets the arguments followed by the store's query
        ''' and shapes it, and what it gives is kept where the key properties equal the arguments.
        ''' </summary>
        Friend Function Execute(queryName As String, args As Object(), keyNames As String(), pick As Func(Of IEnumerable(Of TEntity), Object)) As Object
            Dim setHooks As IEntitySetHooks(Of TEntity) = Hooks()
            Dim queryHooks As IQueryHooks = HookRegistry.Find(Of IQueryHooks)(_service.GetType(), queryName)
            ' The store holds the saved entities: unchanged, changed or deleted but not yet saved.
            Dim source As IQueryable(Of TEntity) = _entities.Where(Function(e) TrackingOf(e).State >= EntityState.Unchanged).ToList().AsQueryable()
            Dim argValues As Object() = args.Concat(New Object() {source}).ToArray()
            Try
                Dim allowed As Boolean = setHooks Is Nothing OrElse setHooks.Can(_service, EntityState.Unchanged)
                If queryHooks IsNot Nothing Then allowed = queryHooks.CanExecute(_service, allowed)
                If Not allowed Then Throw New UnauthorizedAccessException(queryName & " is not allowed.")
                queryHooks?.Executing(_service, argValues)
                Dim query As IQueryable = If(queryHooks Is Nothing, source, queryHooks.PreprocessQuery(_service, argValues))
                Dim result As Object = pick(query.Cast(Of TEntity)().AsEnumerable().Where(Function(e) Matches(e, keyNames, args)))
                queryHooks?.Executed(_service, argValues)
                Return result
            Catch ex As Exception
                queryHooks?.Failed(_service, argValues, ex)
                Throw
            End Try
        End Function

        Private Shared Function Matches(entity As TEntity, keyNames As String(), args As Object()) As Boolean
            For i As Integer = 0 To keyNames.Length - 1
                Dim value As Object = GetType(TEntity).GetProperty(keyNames(i)).GetValue(entity)
                If TypeOf args(i) Is Byte() Then
                    If Not (TypeOf value Is Byte() AndAlso DirectCast(value, Byte()).SequenceEqual(DirectCast(args(i), Byte()))) Then Return False
                ElseIf Not Object.Equals(value, args(i)) Then
                    Return False
                End If
            Next
            Return True
        End Function

        Private Sub CheckPermissions() Implements ISavableSet.CheckPermissions
            Dim setHooks As IEntitySetHooks(Of TEntity) = Hooks()
            If setHooks Is Nothing Then Return
            For Each entity As TEntity In _entities
                Dim state As EntityState = TrackingOf(entity).State
                If state <> EntityState.Unchanged AndAlso state <> EntityState.Detached AndAlso Not setHooks.Can(_service, state) Then
                    Throw New UnauthorizedAccessException(_name & ": " & state.ToString() & " is not allowed.")
                End If
            Next
        End Sub

        Private Sub SaveChanges() Implements ISavableSet.SaveChanges
            Dim setHooks As IEntitySetHooks(Of TEntity) = Hooks()
            For Each entity As TEntity In _entities.ToList()
                Dim tracked As ITrackedEntity = TrackingOf(entity)
                Dim state As EntityState = tracked.State
                If state = EntityState.Added OrElse state = EntityState.Modified Then
                    setHooks?.Before(_service, state, entity)
                    setHooks?.Validate(_service, entity)
                    If state = EntityState.Added Then tracked.GenerateKeys(AddressOf NextKey)
                    tracked.State = EntityState.Unchanged
                    setHooks?.After(_service, state, entity)
                ElseIf state = EntityState.Deleted Then
                    setHooks?.Before(_service, state, entity)
                    _entities.Remove(entity)
                    tracked.State = EntityState.Detached
                    setHooks?.After(_service, state, entity)
                End If
            Next
            _entities.RemoveAll(Function(e) TrackingOf(e).State = EntityState.Detached)
        End Sub
    End Class

End Namespace
