' Typed ReportClass wrapper around the embedded report CrystalReport_DisCountLog_Net.rpt. The
' constructor only runs the base constructor. The overridden name properties tell the base class
' which resource to load, and Section1 to Section5 give named access to the first five sections of
' its definition. Every setter here does nothing, so the getters alone fix the names.
Option Strict On
Option Explicit On


Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Public Class CrystalReport_DisCountLog_Net
    Inherits ReportClass
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Overrides Property ResourceName() As String
        Get
            ' This is the bare file name. FullResourceName repeats it after the namespace, so a
            ' rename must update both.
            Return "CrystalReport_DisCountLog_Net.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Always True; assignments are ignored.
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' This is the namespace plus ResourceName: "GalneNia" + "." +
    ''' "CrystalReport_DisCountLog_Net.rpt". It must stay equal to the embedded resource name,
    ''' so renaming the namespace or the file means changing it here.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GalneNia.CrystalReport_DisCountLog_Net.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Hidden from the property grid and from designer code serialization, so the designer never
    ''' writes these section properties out.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Section
        Get
            ' Section1 to Section5 map to indexes 0 to 4 of ReportDefinition.Sections, so the
            ' definition must hold at least five sections.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As Section
        Get
            ' This is the highest index read here. A definition with only four sections would put
            ' this index out of range.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
