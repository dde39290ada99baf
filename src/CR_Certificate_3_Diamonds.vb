Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Certificate_3_Diamonds.rpt, as the report designer generates it.</summary>
Public Class CR_Certificate_3_Diamonds
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Certificate_3_Diamonds.rpt"
        End Get
        Set
        End Set
    End Property
End Class
