Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Client_Mini_Statement_SalesO.rpt, as the report designer generates it.</summary>
Public Class CR_Client_Mini_Statement_SalesO
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Client_Mini_Statement_SalesO.rpt"
        End Get
        Set
        End Set
    End Property
End Class
