Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Order_Management.rpt, as the report designer generates it.</summary>
Public Class CR_Order_Management
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Order_Management.rpt"
        End Get
        Set
        End Set
    End Property
End Class
