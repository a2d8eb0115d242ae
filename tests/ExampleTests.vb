''' <summary>
''' The example does the host's part: it starts the server data service and adds, saves and
''' reads back one patient.
''' </summary>
Public Class ExampleTests

    <Fact>
    Public Sub TheExamplePrintsTheSavedPatient()
        Dim age As Integer = Today.Year - 1980
        If Today < New DateTime(1980, 2, 29).AddYears(age) Then age -= 1
        Dim output As New StringWriter()
        Dim original As TextWriter = Console.Out
        Console.SetOut(output)
        Try
            Assert.Equal(0, Example.Program.Main({"Citizen", "Jane", "Janey", "1980-02-29"}))
        Finally
            Console.SetOut(original)
        End Try
        Assert.Equal("patient 1: Citizen, Janey, age " & age, output.ToString().Trim())
    End Sub

    <Fact>
    Public Sub TheExampleWantsASurnameAndAFirstName()
        Dim original As TextWriter = Console.Error
        Console.SetError(New StringWriter())
        Try
            Assert.NotEqual(0, Example.Program.Main({"Citizen"}))
        Finally
            Console.SetError(original)
        End Try
    End Sub

End Class
