''' <summary>
''' The running application. There is one instance, reached through Current.
''' </summary>
Public NotInheritable Class Application
    Implements Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace)

    Public Shared ReadOnly Property Current As Application = New Application()
End Class
