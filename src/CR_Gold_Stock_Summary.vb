Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Gold_Stock_Summary.rpt, as the report designer generates it.</summary>
Public Class CR_Gold_Stock_Summary
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Gold_Stock_Summary.rpt"
        End Get
        Set
        End Set
    End Property
End Class
