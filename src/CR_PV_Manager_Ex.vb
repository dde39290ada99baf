Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_PV_Manager_Ex.rpt, as the report designer generates it.</summary>
Public Class CR_PV_Manager_Ex
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_PV_Manager_Ex.rpt"
        End Get
        Set
        End Set
    End Property
End Class
