Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Stock_Validation.rpt, as the report designer generates it.</summary>
Public Class CR_Stock_Validation
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Stock_Validation.rpt"
        End Get
        Set
        End Set
    End Property
End Class
