Option Strict On
Option Explicit On

Imports System
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Base

Partial Public NotInheritable Class Patient
  Inherits EntityObject(Of Patient, Patient.DetailsClass)

#Region "Computed Properties"

  ''' <summary>
  ''' A display name for this patient
  ''' </summary>
  Private Sub SummaryName_Compute(ByRef result As String)
    ' VB compares a Nothing prefname as equal to String.Empty, so a missing preferred name also
    ' falls back to firstname.
    result = surname & ", " & If(prefname <> String.Empty, prefname, firstname)
  End Sub

  Private Sub Age_Compute(ByRef result As Integer)
    If dob.HasValue Then
      Dim years As Long = DateDiff(DateInterval.Year, CDate(dob), Now())
      ' DateDiff counts calendar-year boundaries, so someone born 31 December gets 1 on the next
      ' 1 January; subtract one if this year's birthday is still to come.
      If CDate(dob).AddYears(CInt(years)) > Now() Then years -= 1
      result = CInt(years)
    Else
      result = 0
    End If
  End Sub
#End Region

  Partial Class DetailsClass
#Region "Entity Events"

#End Region

    Partial Class PropertySetClass
#Region "Properties Events"


#End Region

    End Class

#Region "Query Interception"


#End Region

  End Class

#Region "Entity Validation"

#End Region

#Region "Entity Level Authorization Methods"

#End Region

End Class
