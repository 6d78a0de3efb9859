Imports CrystalDecisions.CrystalReports.Engine

'''<summary>
'''Summary description for Label_Readers_700_250_barcode.
'''</summary>
Public Class Label_Readers_700_250_barcode
    Inherits ReportClass

    ''' <summary>
    ''' The getter always returns the fixed layout name Label_Readers_700_250_barcode.rpt. The
    ''' setter's body is empty, so any assigned name is dropped.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label_Readers_700_250_barcode.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
End Class
