Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Expenses.rpt, as the report designer generates it.</summary>
Public Class CR_Expenses
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Expenses.rpt"
        End Get
        Set
        End Set
    End Property
End Class
