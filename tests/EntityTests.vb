''' <summary>
''' A patient's display name, age and dates, read through the entities' properties.
''' </summary>
Public Class EntityTests

    <Fact>
    Public Sub SummaryNameUsesThePreferredNameElseTheFirstName()
        Dim p As New Patient() With {.surname = "Citizen", .firstname = "Jane", .prefname = "Janey"}
        Assert.Equal("Citizen, Janey", p.SummaryName)
        ' An empty preferred name and a missing one both fall back to the first name, so "Citizen,
        ' Janey" becomes "Citizen, Jane" in either case.
        p.prefname = ""
        Assert.Equal("Citizen, Jane", p.SummaryName)
        p.prefname = Nothing
        Assert.Equal("Citizen, Jane", p.SummaryName)
    End Sub

    <Fact>
    Public Sub AgeCountsWholeYearsSinceTheDateOfBirth()
        Dim p As New Patient()
        ' A patient with no date of birth reads as age 0, not as an error.
        Assert.Equal(0, p.Age)
        p.dob = Today.AddYears(-30)
        Assert.Equal(30, p.Age)
        ' One day short of the thirtieth birthday still counts 29, because only whole years are
        ' counted.
        p.dob = Today.AddYears(-30).AddDays(1)
        Assert.Equal(29, p.Age)
    End Sub

    <Fact>
    Public Sub DatesKeepTheDayOnly()
        ' The time 13:45:10 is dropped and the 29th of February is kept as midnight of that day.
        Dim p As New Patient() With {.dob = New DateTime(1980, 2, 29, 13, 45, 10)}
        Assert.Equal(New DateTime(1980, 2, 29), p.dob.Value)
        Dim m As New Medication() With {.PrescribedDate = New DateTime(2026, 3, 4, 9, 30, 0)}
        Assert.Equal(New DateTime(2026, 3, 4), m.PrescribedDate)
    End Sub

End Class
