Imports CrystalDecisions.CrystalReports.Engine

'''<summary>
'''Summary description for Label_700_380_3in1_alef.
'''</summary>
Public Class Label_700_380_3in1_alef
    Inherits ReportClass

    ''' <summary>
    ''' The getter always returns the fixed layout name Label_700_380_3in1_alef.rpt. The setter's
    ''' body is empty, so assigned names are dropped.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label_700_380_3in1_alef.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
