''' <summary>
''' The workspace over the application's one data service, MEDDEXData. Entities reach it
''' from their entity set through the service's Details.DataWorkspace.
''' </summary>
Public NotInheritable Class DataWorkspace
    Public Sub New(ByVal service As MEDDEXData)
        Me.MEDDEXData = service
        service.Details.DataWorkspace = Me
    End Sub

    Public ReadOnly Property MEDDEXData As MEDDEXData
End Class
