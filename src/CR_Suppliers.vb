Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Suppliers.rpt, as the report designer generates it.</summary>
Public Class CR_Suppliers
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Suppliers.rpt"
        End Get
        Set
        End Set
    End Property
End Class
