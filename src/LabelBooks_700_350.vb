Imports CrystalDecisions.CrystalReports.Engine

'''<summary>
'''Summary description for LabelBooks_700_350.
'''</summary>
Public Class LabelBooks_700_350
    Inherits ReportClass

    ''' <summary>
    ''' The getter always returns the fixed layout name LabelBooks_700_350.rpt. The setter's body is
    ''' empty, so assigned names are dropped.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "LabelBooks_700_350.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
