' Holds one checklist record as a serializable data contract: eight values, each kept in a private
' field behind an overridable property that reads and writes it directly, with no checks. Because
' the class is a DataContract, only members marked DataMember are serialized, so the properties,
' not their backing fields, are what gets written and read.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

<DataContract()>
Public Class SelectionCriteriaChecklist
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

#Region "PROPERTIES"

    Private _ID As Guid
    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    Private _VApp_ID As Guid
    <DataMember()> _
    Public Overridable Property VApp_ID() As Guid
        Get
            Return _VApp_ID
        End Get
        Set(ByVal value As Guid)
            _VApp_ID = value
        End Set
    End Property

    Private _ChecklistCd As String
    <DataMember()> _
    Public Overridable Property ChecklistCd() As String
        Get
            Return _ChecklistCd
        End Get
        Set(ByVal value As String)
            _ChecklistCd = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so the flag can be true, false or unset, a third state a plain Boolean could not
    ''' hold apart from false.
    ''' </summary>
    Private _ChecklistIn As Boolean?
    <DataMember()> _
    Public Overridable Property ChecklistIn() As Boolean?
        Get
            Return _ChecklistIn
        End Get
        Set(ByVal value As Boolean?)
            _ChecklistIn = value
        End Set
    End Property

    ''' <summary>
    ''' The insert and modify fields are assigned only by callers; nothing in this class sets or
    ''' updates them.
    ''' </summary>
    Private _InsertStfpID As Guid
    <DataMember()> _
    Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unassigned date reads as its default, never Nothing.
    ''' </summary>
    Private _InsertDt As Date
    <DataMember()> _
    Public Overridable Property InsertDt() As Date
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As Date)
            _InsertDt = value
        End Set
    End Property

    Private _ModifyStfpID As Guid
    <DataMember()> _
    Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    Private _ModifyDt As Date
    <DataMember()> _
    Public Overridable Property ModifyDt() As Date
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As Date)
            _ModifyDt = value
        End Set
    End Property


#End Region
End Class
