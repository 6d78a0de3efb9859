Imports CrystalDecisions.CrystalReports.Engine

'''<summary>
'''Summary description for Label_PRINOREN_410_stamp.
'''</summary>
Public Class Label_PRINOREN_410_stamp
    Inherits ReportClass

    ''' <summary>
    ''' The getter always returns the fixed layout name Label_PRINOREN_410_stamp.rpt. The setter's
    ''' body is empty, so assigned names are dropped.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label_PRINOREN_410_stamp.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
