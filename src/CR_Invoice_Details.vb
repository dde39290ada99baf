Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Invoice_Details.rpt, as the report designer generates it.</summary>
Public Class CR_Invoice_Details
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Invoice_Details.rpt"
        End Get
        Set
        End Set
    End Property
End Class
