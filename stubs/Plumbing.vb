' Stand-in for the LightSwitch runtime: the runtime's own plumbing between the entities, their
' sets, the data service and the server's hooks. Nothing outside this assembly sees it.

Namespace Microsoft.LightSwitch.Details.Framework.Base

    Friend Enum EntityState
        Detached
        Added
        Unchanged
        Modified
        Deleted
    End Enum

    ''' <summary>
    ''' What an entity set asks of its entities, whose details type it does not know.
    ''' </summary>
    Friend Interface ITrackedEntity
        Property State As EntityState
        Sub GenerateKeys(nextKey As Func(Of Integer))
    End Interface

    ''' <summary>
    ''' What SaveChanges asks of each entity set of its data service.
    ''' </summary>
    Friend Interface ISavableSet
        Sub CheckPermissions()
        Sub SaveChanges()
    End Interface

    ''' <summary>
    ''' An entry whose per-instance item GetItem hands out.
    ''' </summary>
    Friend Interface IItemEntry(Of TDetails)
        Function GetItem(details As TDetails) As Object
    End Interface

    Friend Interface IReadableEntry(Of TDetails)
        Function GetValue(details As TDetails) As Object
    End Interface

    Friend Interface IWritableEntry(Of TDetails)
        Sub SetValue(details As TDetails, value As Object)
    End Interface

    ''' <summary>
    ''' The server's hooks of one entity set. The state names the operation: Added for insert,
    ''' Modified for update, Deleted for delete and Unchanged for read.
    ''' </summary>
    Friend Interface IEntitySetHooks(Of TEntity)
        Function Can(service As Object, state As EntityState) As Boolean
        Sub Before(service As Object, state As EntityState, entity As TEntity)
        Sub Validate(service As Object, entity As TEntity)
        Sub After(service As Object, state As EntityState, entity As TEntity)
    End Interface

    Friend Interface IOperationHooks
        Function CanExecute(service As Object, result As Boolean) As Boolean
        Sub Executing(service As Object, argValues As Object())
        Sub Executed(service As Object, argValues As Object())
        Sub Failed(service As Object, argValues As Object(), ex As Exception)
    End Interface

    Friend Interface IQueryHooks
        Inherits IOperationHooks
        Function PreprocessQuery(service As Object, argValues As Object()) As IQueryable
    End Interface

    ''' <summary>
    ''' The server's entries, found by the type of the data service that registered them and their
    ''' name. A data service without a server part finds none and runs without hooks.
    ''' </summary>
    Friend NotInheritable Class HookRegistry
        Private Shared ReadOnly Entries As New Dictionary(Of (Type, String), Object)

        Friend Shared Sub Register(serviceType As Type, name As String, entry As Object)
            Entries((serviceType, name)) = entry
        End Sub

        Friend Shared Function Find(Of T As Class)(serviceType As Type, name As String) As T
            Dim entry As Object = Nothing
            Entries.TryGetValue((serviceType, name), entry)
            Return TryCast(entry, T)
        End Function
    End Class

    ''' <summary>
    ''' Which entity each implementation object belongs to, so that links kept between
    ''' implementations can be given back as entities.
    ''' </summary>
    Friend NotInheritable Class Owners
        Private Shared ReadOnly Table As New ConditionalWeakTable(Of Object, Object)

        Friend Shared Sub Add(implementation As Object, entity As Object)
            Table.Add(implementation, entity)
        End Sub

        Friend Shared Function EntityOf(Of T As Class)(implementation As Object) As T
            Dim entity As Object = Nothing
            If implementation IsNot Nothing Then Table.TryGetValue(implementation, entity)
            Return DirectCast(entity, T)
        End Function
    End Class

End Namespace
