Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Stock_Movement_Show.rpt, as the report designer generates it.</summary>
Public Class CR_Stock_Movement_Show
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Stock_Movement_Show.rpt"
        End Get
        Set
        End Set
    End Property
End Class
