' Stand-in for the LightSwitch runtime: the data service, its entity sets and its query methods,
' kept in memory for the life of the data service. Nothing is written to disk.

Namespace Microsoft.LightSwitch.Framework.Base

    Public MustInherit Class DataService(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New})
        Implements IDataService

        Private ReadOnly _details As TDetails

        ''' <summary>
        ''' A server data service registers its hooks in the Shared constructor of the DetailsClass
        ''' nested in its own type; the host runs it, as it runs every save and query through them.
        ''' </summary>
        Protected Sub New()
            Dim hooks As Type = Me.GetType().GetNestedType("DetailsClass", BindingFlags.Public Or BindingFlags.NonPublic)
            If hooks IsNot Nothing Then RuntimeHelpers.RunClassConstructor(hooks.TypeHandle)
            _details = New TDetails()
            _details.Service = DirectCast(CObj(Me), TService)
        End Sub

        Public ReadOnly Property Details As TDetails
            Get
                Return _details
            End Get
        End Property

        Private ReadOnly Property ServiceDetails As IDataServiceDetails Implements IDataService.Details
            Get
                Return _details
            End Get
        End Property

        ''' <summary>
        ''' Sends every added, changed and deleted entity of this data service to the store
        ''' through the server's hooks. A refused permission or a failing hook stops the save.
        ''' </summary>
        Public Sub SaveChanges()
            Dim hooks As IOperationHooks = HookRegistry.Find(Of IOperationHooks)(Me.GetType(), "SaveChanges")
            Dim argValues As Object() = {}
            Try
                Dim allowed As Boolean = True
                If hooks IsNot Nothing Then allowed = hooks.CanExecute(Me, allowed)
                If Not allowed Then Throw New UnauthorizedAccessException("SaveChanges is not allowed.")
                hooks?.Executing(Me, argValues)
                For Each entitySet As ISavableSet In _details.Sets
                    entitySet.CheckPermissions()
                Next
                ' Each set is saved in turn, with no rollback. If a hook in a later set throws,
                ' the earlier sets' entities stay saved, unlike LightSwitch, which runs a save as
                ' one all-or-nothing transaction.
                For Each entitySet As ISavableSet In _details.Sets
                    entitySet.SaveChanges()
                Next
                hooks?.Executed(Me, argValues)
            Catch ex As Exception
                hooks?.Failed(Me, argValues, ex)
                Throw
            End Try
        End Sub
    End Class

End Namespace

Namespace Microsoft.LightSwitch.Details.Framework.Base

    Public MustInherit Class DataServiceDetails(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New})
        Implements IDataServiceDetails

        Friend Shared ReadOnly SetEntries As New List(Of Object)

        Friend Service As TService
        Friend ReadOnly Sets As New List(Of ISavableSet)

        Public Property DataWorkspace As Object Implements IDataServiceDetails.DataWorkspace

        Public Shared Function GetValue(Of T As Class)(service As TService, entry As DataServiceEntitySetProperty(Of TService, TDetails, T).Entry) As EntitySet(Of T)
            Return entry.GetSet(service.Details)
        End Function

        Friend Function SetOf(Of T As Class)() As EntitySet(Of T)
            Return SetEntries.OfType(Of DataServiceEntitySetProperty(Of TService, TDetails, T).Entry)().Single().GetSet(DirectCast(CObj(Me), TDetails))
        End Function
    End Class

    Public MustInherit Class DataServiceDetails(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New}, TPropertySet As {DataServicePropertySet(Of TService, TDetails), New}, TMethodSet As {DataServiceMethodSet(Of TService, TDetails), New})
        Inherits DataServiceDetails(Of TService, TDetails)

        Private ReadOnly _properties As New TPropertySet()
        Private ReadOnly _methods As New TMethodSet()

        Protected Sub New()
            _properties.Details = DirectCast(CObj(Me), TDetails)
            _methods.Details = DirectCast(CObj(Me), TDetails)
        End Sub

        Public ReadOnly Property Properties As TPropertySet
            Get
                Return _properties
            End Get
        End Property

        Public ReadOnly Property Methods As TMethodSet
            Get
                Return _methods
            End Get
        End Property
    End Class

    Public MustInherit Class DataServicePropertySet(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New})
        Friend Details As TDetails

        Protected Function GetItem(entry As Object) As Object
            Return DirectCast(entry, IItemEntry(Of TDetails)).GetItem(Details)
        End Function
    End Class

    Public MustInherit Class DataServiceMethodSet(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New})
        Friend Details As TDetails

        Protected Function GetItem(entry As Object) As Object
            Return DirectCast(entry, IItemEntry(Of TDetails)).GetItem(Details)
        End Function
    End Class

End Namespace

Namespace Microsoft.LightSwitch.Details.Framework

    ''' <summary>
    ''' One entity set of a data service; its item holds the set.
    ''' </summary>
    Public NotInheritable Class DataServiceEntitySetProperty(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New}, T As Class)

        Private _entitySet As EntitySet(Of T)

        Public NotInheritable Class Data
            Friend Item As DataServiceEntitySetProperty(Of TService, TDetails, T)
        End Class

        Public NotInheritable Class Entry
            Implements IItemEntry(Of TDetails)

            Private ReadOnly _name As String
            Private ReadOnly _stub As DetailsStub(Of TDetails, Data)

            Public Sub New(name As String, stub As DetailsStub(Of TDetails, Data))
                _name = name
                _stub = stub
                DataServiceDetails(Of TService, TDetails).SetEntries.Add(Me)
            End Sub

            Friend Function GetItem(details As TDetails) As Object Implements IItemEntry(Of TDetails).GetItem
                Dim item As DataServiceEntitySetProperty(Of TService, TDetails, T) = Nothing
                _stub(Sub(d As TDetails, ByRef data As Data, state As Object)
                          If data Is Nothing Then
                              Dim entitySet As New EntitySet(Of T)(d.Service, _name)
                              d.Sets.Add(entitySet)
                              data = New Data With {.Item = New DataServiceEntitySetProperty(Of TService, TDetails, T) With {._entitySet = entitySet}}
                          End If
                          item = data.Item
                      End Sub, details, Nothing)
                Return item
            End Function

            Friend Function GetSet(details As TDetails) As EntitySet(Of T)
                Return DirectCast(GetItem(details), DataServiceEntitySetProperty(Of TService, TDetails, T))._entitySet
            End Function
        End Class
    End Class

    ''' <summary>
    ''' A query method that gives one entity by its key (the _Single and _SingleOrDefault methods).
    ''' </summary>
    Public NotInheritable Class CreateScalarQueryMethod(Of TService As DataService(Of TService, TDetails), TDetails As {DataServiceDetails(Of TService, TDetails), New}, T As Class)

        Private _details As TDetails
        Private _name As String

        Public Function CreateInvocation(ParamArray args As Object()) As Invocation
            Return New Invocation With {._method = Me, ._args = args}
        End Function

        ''' <summary>
        ''' Runs the query of the entity's set through the server's hooks, then keeps the entities
        ''' whose properties named like the method's parameters equal the arguments.
        ''' </summary>
        Private Function Execute(args As Object()) As T
            Dim keyNames As String() = GetType(TService).GetMethod(_name).GetParameters().Select(Function(p) p.Name).ToArray()
            Dim orDefault As Boolean = _name.EndsWith("_SingleOrDefault")
            Return DirectCast(_details.SetOf(Of T)().Execute(_name, args, keyNames, Function(found) If(orDefault, found.SingleOrDefault(), found.Single())), T)
        End Function

        Public NotInheritable Class Invocation
            Friend _method As CreateScalarQueryMethod(Of TService, TDetails, T)
            Friend _args As Object()

            Public Function Execute() As T
                Return _method.Execute(_args)
            End Function
        End Class

        Public NotInheritable Class Data
            Friend Item As CreateScalarQueryMethod(Of TService, TDetails, T)
        End Class

        Public NotInheritable Class Entry
            Implements IItemEntry(Of TDetails)

            Private ReadOnly _name As String
            Private ReadOnly _stub As DetailsStub(Of TDetails, Data)

            Public Sub New(name As String, stub As DetailsStub(Of TDetails, Data))
                _name = name
                _stub = stub
            End Sub

            Friend Function GetItem(details As TDetails) As Object Implements IItemEntry(Of TDetails).GetItem
                Dim item As CreateScalarQueryMethod(Of TService, TDetails, T) = Nothing
                _stub(Sub(d As TDetails, ByRef data As Data, state As Object)
                          If data Is Nothing Then data = New Data With {.Item = New CreateScalarQueryMethod(Of TService, TDetails, T) With {._details = d, ._name = _name}}
                          item = data.Item
                      End Sub, details, Nothing)
                Return item
            End Function
        End Class
    End Class

End Namespace
