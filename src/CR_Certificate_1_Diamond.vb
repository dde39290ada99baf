Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

'''<summary>The report class of CR_Certificate_1_Diamond.rpt, as the report designer generates it.</summary>
Public Class CR_Certificate_1_Diamond
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_Certificate_1_Diamond.rpt"
        End Get
        Set
        End Set
    End Property
End Class
