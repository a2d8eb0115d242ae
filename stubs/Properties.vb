' Stand-in for the LightSwitch runtime: the kinds of entity property. Each has a Data (the slot a
' details object keeps for it, filled through the entry's stub) and an Entry (its description,
' made once per type); an instance of the kind itself is the item that GetItem gives.

Namespace Microsoft.LightSwitch.Details.Framework

    Public NotInheritable Class EntityStorageProperty(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New}, T)

        Public NotInheritable Class Data
            Friend Item As EntityStorageProperty(Of TEntity, TDetails, T)
        End Class

        Public NotInheritable Class Entry
            Implements IItemEntry(Of TDetails), IReadableEntry(Of TDetails), IWritableEntry(Of TDetails)

            Private ReadOnly _stub As DetailsStub(Of TDetails, Data)
            Private ReadOnly _getImplementationValue As Func(Of TDetails, T)
            Private ReadOnly _setImplementationValue As Action(Of TDetails, T)
            Private ReadOnly _onValueChanged As Action(Of TEntity)

            ''' <summary>
            ''' computeIsReadOnly and validate are taken but never stored. In this stub a storage
            ''' property is never read-only and its validation never runs, unlike the LightSwitch
            ''' runtime, which calls both.
            ''' </summary>
            Public Sub New(name As String, stub As DetailsStub(Of TDetails, Data), computeIsReadOnly As Func(Of TEntity, Boolean), validate As Action(Of TEntity, EntityValidationResultsBuilder), getImplementationValue As Func(Of TDetails, T), setImplementationValue As Action(Of TDetails, T), onValueChanged As Action(Of TEntity))
                _stub = stub
                _getImplementationValue = getImplementationValue
                _setImplementationValue = setImplementationValue
                _onValueChanged = onValueChanged
                If setImplementationValue Is Nothing AndAlso GetType(T) Is GetType(Integer) Then
                    EntityDetails(Of TEntity, TDetails).GeneratedKeys.Add(name)
                End If
            End Sub

            Friend Function GetItem(details As TDetails) As Object Implements IItemEntry(Of TDetails).GetItem
                Dim item As EntityStorageProperty(Of TEntity, TDetails, T) = Nothing
                _stub(Sub(d As TDetails, ByRef data As Data, state As Object)
                          If data Is Nothing Then data = New Data With {.Item = New EntityStorageProperty(Of TEntity, TDetails, T)()}
                          item = data.Item
                      End Sub, details, Nothing)
                Return item
            End Function

            Friend Function GetValue(details As TDetails) As Object Implements IReadableEntry(Of TDetails).GetValue
                Return _getImplementationValue(details)
            End Function

            Friend Sub SetValue(details As TDetails, value As Object) Implements IWritableEntry(Of TDetails).SetValue
                _setImplementationValue(details, DirectCast(value, T))
                _onValueChanged(details.Entity)
            End Sub
        End Class
    End Class

    Public NotInheritable Class EntityReferenceProperty(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New}, T As Class)

        Public NotInheritable Class Data
            Friend Item As EntityReferenceProperty(Of TEntity, TDetails, T)
        End Class

        Public NotInheritable Class Entry
            Implements IItemEntry(Of TDetails), IReadableEntry(Of TDetails), IWritableEntry(Of TDetails)

            Private ReadOnly _stub As DetailsStub(Of TDetails, Data)
            Private ReadOnly _getCoreImplementationValue As Func(Of TDetails, IEntityImplementation)
            Private ReadOnly _getImplementationValue As Func(Of TDetails, T)
            Private ReadOnly _setImplementationValue As Action(Of TDetails, T)
            Private ReadOnly _onValueChanged As Action(Of TEntity)

            ''' <summary>
            ''' computeIsReadOnly, validate and refresh are taken but dropped. A reference property
            ''' here is never read-only, never validated and never refreshed, whereas the
            ''' LightSwitch runtime calls these.
            ''' </summary>
            Public Sub New(name As String, stub As DetailsStub(Of TDetails, Data), computeIsReadOnly As Func(Of TEntity, Boolean), validate As Action(Of TEntity, EntityValidationResultsBuilder), getCoreImplementationValue As Func(Of TDetails, IEntityImplementation), getImplementationValue As Func(Of TDetails, T), setImplementationValue As Action(Of TDetails, T), refresh As Action(Of TDetails), onValueChanged As Action(Of TEntity))
                _stub = stub
                _getCoreImplementationValue = getCoreImplementationValue
                _getImplementationValue = getImplementationValue
                _setImplementationValue = setImplementationValue
                _onValueChanged = onValueChanged
            End Sub

            Friend Function GetCoreImplementationValue(details As TDetails) As IEntityImplementation
                Return _getCoreImplementationValue(details)
            End Function

            Friend Function GetItem(details As TDetails) As Object Implements IItemEntry(Of TDetails).GetItem
                Dim item As EntityReferenceProperty(Of TEntity, TDetails, T) = Nothing
                _stub(Sub(d As TDetails, ByRef data As Data, state As Object)
                          If data Is Nothing Then data = New Data With {.Item = New EntityReferenceProperty(Of TEntity, TDetails, T)()}
                          item = data.Item
                      End Sub, details, Nothing)
                Return item
            End Function

            Friend Function GetValue(details As TDetails) As Object Implements IReadableEntry(Of TDetails).GetValue
                Return _getImplementationValue(details)
            End Function

            Friend Sub SetValue(details As TDetails, value As Object) Implements IWritableEntry(Of TDetails).SetValue
                _setImplementationValue(details, DirectCast(value, T))
                _onValueChanged(details.Entity)
            End Sub
        End Class
    End Class

    Public NotInheritable Class EntityComputedProperty(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New}, T)

        Public NotInheritable Class Data
            Friend Item As EntityComputedProperty(Of TEntity, TDetails, T)
        End Class

        Public NotInheritable Class Entry
            Implements IItemEntry(Of TDetails), IReadableEntry(Of TDetails)

            Private ReadOnly _stub As DetailsStub(Of TDetails, Data)
            Private ReadOnly _computeValue As Func(Of TEntity, T)

            ''' <summary>
            ''' validate is dropped here, so a computed property's validation never runs in this
            ''' stub, unlike the LightSwitch runtime.
            ''' </summary>
            Public Sub New(name As String, stub As DetailsStub(Of TDetails, Data), validate As Action(Of TEntity, EntityValidationResultsBuilder), computeValue As Func(Of TEntity, T))
                _stub = stub
                _computeValue = computeValue
            End Sub

            Friend Function GetItem(details As TDetails) As Object Implements IItemEntry(Of TDetails).GetItem
                Dim item As EntityComputedProperty(Of TEntity, TDetails, T) = Nothing
                _stub(Sub(d As TDetails, ByRef data As Data, state As Object)
                          If data Is Nothing Then data = New Data With {.Item = New EntityComputedProperty(Of TEntity, TDetails, T)()}
                          item = data.Item
                      End Sub, details, Nothing)
                Return item
            End Function

            ''' <summary>
            ''' Computed anew on every read.
            ''' </summary>
            Friend Function GetValue(details As TDetails) As Object Implements IReadableEntry(Of TDetails).GetValue
                Return _computeValue(details.Entity)
            End Function
        End Class
    End Class

    Public NotInheritable Class EntityCollectionProperty(Of TEntity As EntityObject(Of TEntity, TDetails), TDetails As {EntityDetails(Of TEntity, TDetails), New}, T As Class)

        Public NotInheritable Class Data
            Friend Item As EntityCollectionProperty(Of TEntity, TDetails, T)
        End Class

        Public NotInheritable Class Entry
            Implements IItemEntry(Of TDetails), IReadableEntry(Of TDetails)

            Private ReadOnly _stub As DetailsStub(Of TDetails, Data)
            Private ReadOnly _getReferencedEntities As Func(Of TDetails, IEnumerable(Of T))
            Private ReadOnly _getEntityCollection As Func(Of TDetails, IEnumerable)

            Public Sub New(name As String, stub As DetailsStub(Of TDetails, Data), getReferencedEntities As Func(Of TDetails, IEnumerable(Of T)), getEntityCollection As Func(Of TDetails, IEnumerable))
                _stub = stub
                _getReferencedEntities = getReferencedEntities
                _getEntityCollection = getEntityCollection
            End Sub

            ''' <summary>
            ''' The implementation objects of the linked records.
            ''' </summary>
            Friend Function GetEntityCollection(details As TDetails) As IEnumerable
                Return _getEntityCollection(details)
            End Function

            Friend Function GetItem(details As TDetails) As Object Implements IItemEntry(Of TDetails).GetItem
                Dim item As EntityCollectionProperty(Of TEntity, TDetails, T) = Nothing
                _stub(Sub(d As TDetails, ByRef data As Data, state As Object)
                          If data Is Nothing Then data = New Data With {.Item = New EntityCollectionProperty(Of TEntity, TDetails, T)()}
                          item = data.Item
                      End Sub, details, Nothing)
                Return item
            End Function

            Friend Function GetValue(details As TDetails) As Object Implements IReadableEntry(Of TDetails).GetValue
                Return _getReferencedEntities(details)
            End Function
        End Class
    End Class

    Public NotInheritable Class EntityCommandSet(Of TEntity, TDetails)
    End Class

    Public NotInheritable Class EntityMethodSet(Of TEntity, TDetails)
    End Class

End Namespace
