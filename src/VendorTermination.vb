' Holds one termination reason attached to a status entry: its own ID, a VStat_ID reference, a
' reason code and creation audit fields. Unlike its sibling classes it has no ModifyStfpID or
' ModifyDt, so it records who created it but not who last changed it.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class VendorTermination
    Inherits WICBusinessObject

#Region "Fields"
    Private _ID As System.Guid

    ''' <summary>
    ''' Unlike VStat_ID on VendorStatusAppeal, this one is non-nullable, so an unassigned reference
    ''' reads Guid.Empty. Placing the item in a VendorStatus list does not fill it in.
    ''' </summary>
    Private _VStat_ID As System.Guid

    ''' <summary>
    ''' This code is free text and is not checked against any list of values.
    ''' </summary>
    Private _TermReasonCd As String

    Private _InsertStfpID As System.Guid

    Private _InsertDt As System.DateTime

#End Region

#Region "Properties"
    <DataMember()> _
    Public Overridable Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            Me._ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property VStat_ID() As System.Guid
        Get
            Return Me._VStat_ID
        End Get
        Set(ByVal value As System.Guid)
            Me._VStat_ID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property TermReasonCd() As String
        Get
            Return Me._TermReasonCd
        End Get
        Set(ByVal value As String)
            Me._TermReasonCd = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertStfpID() As System.Guid
        Get
            Return Me._InsertStfpID
        End Get
        Set(ByVal value As System.Guid)
            Me._InsertStfpID = value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property InsertDt() As System.DateTime
        Get
            Return Me._InsertDt
        End Get
        Set(ByVal value As System.DateTime)
            Me._InsertDt = value
        End Set
    End Property

#End Region

End Class
