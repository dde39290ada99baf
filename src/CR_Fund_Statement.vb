Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Fund_Statement.rpt, as the report designer generates it.</summary>
Public Class CR_Fund_Statement
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Fund_Statement.rpt"
        End Get
        Set
        End Set
    End Property
End Class
