Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Client_Mini_Statement.rpt, as the report designer generates it.</summary>
Public Class CR_Client_Mini_Statement
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Client_Mini_Statement.rpt"
        End Get
        Set
        End Set
    End Property
End Class
