' Binds a Crystal report class to the embedded layout named Label_Readers_700_380_barcode.rpt and
' exposes that layout's first five sections by position. CachedLabel_Readers_700_380_barcode
' builds a new instance of this class on each CreateReport call. The section properties hold no
' state and read straight from ReportDefinition.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

'''<summary>
'''Summary description for Label_Readers_700_380_barcode.
'''</summary>
Public Class Label_Readers_700_380_barcode
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Only the ReportClass constructor runs, and the layout is selected through ResourceName.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always the same name, and assignments are dropped, so the bound resource cannot be changed
    ''' here.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Label_Readers_700_380_barcode.rpt"
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

#Region "Report Sections"

    ''' <summary>
    ''' Kept out of the property grid and designer serialization, so designers do not persist it.
    ''' Section1 is zero-based index 0.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Section
        Get
            ' Sections(4) is the fifth section, so the layout must define at least five sections
            ' for this to resolve.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

End Class
