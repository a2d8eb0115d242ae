' Records the local date and time in datecreated when an Allergy entity is created.
Option Strict On
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Client
Imports Microsoft.LightSwitch.Presentation

Partial Public Class Allergy
#Region "Allergy Members"

    Private Sub Allergy_Created()
        ' Now() gives local time, not UTC, so the value follows the running machine's clock and
        ' time zone.
        datecreated = Now()
    End Sub

#End Region
End Class
