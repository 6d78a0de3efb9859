Imports CrystalDecisions.CrystalReports.Engine

'''<summary>
'''Summary description for Label_disk.
'''</summary>
Public Class Label_disk
    Inherits ReportClass

    ''' <summary>
    ''' The getter always returns the fixed layout name Label_disk.rpt. The setter's body is empty,
    ''' so assigned names are dropped.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label_disk.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
