Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Supp_Statement_Other_Accounts.rpt, as the report designer generates it.</summary>
Public Class CR_Supp_Statement_Other_Accounts
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Supp_Statement_Other_Accounts.rpt"
        End Get
        Set
        End Set
    End Property
End Class
