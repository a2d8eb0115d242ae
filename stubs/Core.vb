' Stand-in for the LightSwitch runtime, the host program that can't be had here. It holds only
' what the project's files call, written from those callers.

Namespace Microsoft.LightSwitch

    ''' <summary>
    ''' The type of Application.Current; the project's Application class implements it.
    ''' </summary>
    Public Interface IApplication(Of TDataWorkspace)
    End Interface

    ''' <summary>
    ''' Passed to every property validator.
    ''' </summary>
    Public NotInheritable Class EntityValidationResultsBuilder
    End Class

    ''' <summary>
    ''' What an entity set gives as its data service: the way on to the data workspace.
    ''' </summary>
    Public Interface IDataService
        ReadOnly Property Details As IDataServiceDetails
    End Interface

    Public Interface IDataServiceDetails
        Property DataWorkspace As Object
    End Interface

End Namespace

Namespace Microsoft.LightSwitch.Internal

    ''' <summary>
    ''' The object that holds an entity's values; links between entities are kept as these.
    ''' </summary>
    Public Interface IEntityImplementation
    End Interface

End Namespace
