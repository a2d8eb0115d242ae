' Stand-in for the LightSwitch runtime: the entries through which a server data service hands its
' permission checks and hooks to the runtime. Each registers itself under the data service type
' and its name; saves and queries of that data service run it.

Namespace Microsoft.LightSwitch.Details.Framework.Server

    Public NotInheritable Class EntitySetValidationResultsBuilder
    End Class

    Public NotInheritable Class EntitySetEntry(Of TService, TEntity)
        Implements IEntitySetHooks(Of TEntity)

        Private ReadOnly _canInsert, _canUpdate, _canDelete, _canRead As Func(Of TService, Boolean)
        Private ReadOnly _inserting, _inserted, _updating, _updated, _deleting, _deleted As Action(Of TService, TEntity)
        Private ReadOnly _validate As Action(Of TService, TEntity, EntitySetValidationResultsBuilder)

        Public Sub New(name As String, canInsert As Func(Of TService, Boolean), canUpdate As Func(Of TService, Boolean), canDelete As Func(Of TService, Boolean), canRead As Func(Of TService, Boolean), inserting As Action(Of TService, TEntity), inserted As Action(Of TService, TEntity), updating As Action(Of TService, TEntity), updated As Action(Of TService, TEntity), deleting As Action(Of TService, TEntity), deleted As Action(Of TService, TEntity), validate As Action(Of TService, TEntity, EntitySetValidationResultsBuilder))
            _canInsert = canInsert
            _canUpdate = canUpdate
            _canDelete = canDelete
            _canRead = canRead
            _inserting = inserting
            _inserted = inserted
            _updating = updating
            _updated = updated
            _deleting = deleting
            _deleted = deleted
            _validate = validate
            HookRegistry.Register(GetType(TService), name, Me)
        End Sub

        Private Function Can(service As Object, state As EntityState) As Boolean Implements IEntitySetHooks(Of TEntity).Can
            Select Case state
                Case EntityState.Added
                    Return _canInsert(DirectCast(service, TService))
                Case EntityState.Modified
                    Return _canUpdate(DirectCast(service, TService))
                Case EntityState.Deleted
                    Return _canDelete(DirectCast(service, TService))
                Case Else
                    Return _canRead(DirectCast(service, TService))
            End Select
        End Function

        Private Sub Before(service As Object, state As EntityState, entity As TEntity) Implements IEntitySetHooks(Of TEntity).Before
            Select Case state
                Case EntityState.Added
                    _inserting(DirectCast(service, TService), entity)
                Case EntityState.Modified
                    _updating(DirectCast(service, TService), entity)
                Case EntityState.Deleted
                    _deleting(DirectCast(service, TService), entity)
            End Select
        End Sub

        Private Sub Validate(service As Object, entity As TEntity) Implements IEntitySetHooks(Of TEntity).Validate
            ' The results builder is made new for each call and thrown away afterwards. Errors the
            ' hook reports are never seen and never stop a save, unlike the LightSwitch runtime,
            ' where such errors make SaveChanges fail.
            _validate(DirectCast(service, TService), entity, New EntitySetValidationResultsBuilder())
        End Sub

        Private Sub After(service As Object, state As EntityState, entity As TEntity) Implements IEntitySetHooks(Of TEntity).After
            Select Case state
                Case EntityState.Added
                    _inserted(DirectCast(service, TService), entity)
                Case EntityState.Modified
                    _updated(DirectCast(service, TService), entity)
                Case EntityState.Deleted
                    _deleted(DirectCast(service, TService), entity)
            End Select
        End Sub
    End Class

    ''' <summary>
    ''' The hooks around an operation such as SaveChanges.
    ''' </summary>
    Public Class OperationEntry(Of TService)
        Implements IOperationHooks

        Private ReadOnly _canExecute As Func(Of TService, Boolean, Boolean)
        Private ReadOnly _executing, _executed As Action(Of TService, Object())
        Private ReadOnly _failed As Action(Of TService, Object(), Exception)

        Public Sub New(name As String, canExecute As Func(Of TService, Boolean, Boolean), executing As Action(Of TService, Object()), executed As Action(Of TService, Object()), failed As Action(Of TService, Object(), Exception))
            _canExecute = canExecute
            _executing = executing
            _executed = executed
            _failed = failed
            HookRegistry.Register(GetType(TService), name, Me)
        End Sub

        Private Function CanExecute(service As Object, result As Boolean) As Boolean Implements IOperationHooks.CanExecute
            Return _canExecute(DirectCast(service, TService), result)
        End Function

        Private Sub Executing(service As Object, argValues As Object()) Implements IOperationHooks.Executing
            _executing(DirectCast(service, TService), argValues)
        End Sub

        Private Sub Executed(service As Object, argValues As Object()) Implements IOperationHooks.Executed
            _executed(DirectCast(service, TService), argValues)
        End Sub

        Private Sub Failed(service As Object, argValues As Object(), ex As Exception) Implements IOperationHooks.Failed
            _failed(DirectCast(service, TService), argValues, ex)
        End Sub
    End Class

    ''' <summary>
    ''' The hooks around a query; PreprocessQuery gives the query that runs.
    ''' </summary>
    Public NotInheritable Class QueryOperationEntry(Of TService, TEntity)
        Inherits OperationEntry(Of TService)
        Implements IQueryHooks

        Private ReadOnly _preprocessQuery As Func(Of TService, Object(), IQueryable)

        Public Sub New(name As String, canExecute As Func(Of TService, Boolean, Boolean), executing As Action(Of TService, Object()), executed As Action(Of TService, Object()), failed As Action(Of TService, Object(), Exception), preprocessQuery As Func(Of TService, Object(), IQueryable))
            MyBase.New(name, canExecute, executing, executed, failed)
            _preprocessQuery = preprocessQuery
        End Sub

        Private Function PreprocessQuery(service As Object, argValues As Object()) As IQueryable Implements IQueryHooks.PreprocessQuery
            Return _preprocessQuery(DirectCast(service, TService), argValues)
        End Function
    End Class

End Namespace
