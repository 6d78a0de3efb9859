Imports CrystalDecisions.CrystalReports.Engine

'''<summary>
'''Summary description for Label_PRINOREN_10_big_logo.
'''</summary>
Public Class Label_PRINOREN_10_big_logo
    Inherits ReportClass

    ''' <summary>
    ''' The getter always returns the fixed layout name Label_PRINOREN_10_big_logo.rpt. The setter's
    ''' body is empty, so assigned names are dropped.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label_PRINOREN_10_big_logo.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
