' Holds the participant details attached to one FI as a serializable data contract, with each
' property a plain read/write wrapper over its field. FIConvertor fills instances from the
' FIParticipantInfo child rows and never writes them back to the dataset.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Data.SqlTypes
Imports System.Runtime.Serialization

<DataContract()> _
Public Class FIParticipantInfo
    Inherits WICBusinessObject

#Region "Variables"
    ''' <summary>
    ''' Value-typed fields such as this one and the FF identifiers always hold a value; an unset one
    ''' reads as Guid.Empty or zero.
    ''' </summary>
    Private _ID As Guid
    ''' <summary>
    ''' This field is Int16, unlike the other FF identifiers, so it holds only -32768 to 32767.
    ''' </summary>
    Private _FFLocalAgencyId As Int16
    Private _FFClinicId As Integer
    Private _FFFamilyId As Integer
    Private _FFMemberId As Integer
    Private _FirstName As String
    ''' <summary>
    ''' MiddleName and LastNameSuffix are Nothing when their columns are null; the convertor reads
    ''' the other names without a null check.
    ''' </summary>
    Private _MiddleName As String
    Private _LastName As String
    Private _LastNameSuffix As String


#End Region


#Region "Properties"

    ''' <summary>
    ''' This value is copied from the child row's own ID column, not from the owning FI's ID.
    ''' </summary>
    <DataMember()> _
  Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal Value As Guid)
            _ID = Value
        End Set
    End Property

    <DataMember()> _
     Public Overridable Property FFLocalAgencyId() As Int16
        Get
            Return _FFLocalAgencyId
        End Get
        Set(ByVal Value As Int16)
            _FFLocalAgencyId = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property FFClinicId() As Integer
        Get
            Return _FFClinicId
        End Get
        Set(ByVal Value As Integer)
            _FFClinicId = Value
        End Set
    End Property
    

    <DataMember()> _
     Public Overridable Property FFFamilyId() As Integer
        Get
            Return _FFFamilyId
        End Get
        Set(ByVal Value As Integer)
            _FFFamilyId = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property FFMemberId() As Integer
        Get
            Return _FFMemberId
        End Get
        Set(ByVal Value As Integer)
            _FFMemberId = Value
        End Set
    End Property
    

    <DataMember()> _
 Public Overridable Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set(ByVal Value As String)
            _FirstName = Value
        End Set
    End Property

    <DataMember()> _
   Public Overridable Property MiddleName() As String
        Get
            Return _MiddleName
        End Get
        Set(ByVal Value As String)
            _MiddleName = Value
        End Set
    End Property

    <DataMember()> _
  Public Overridable Property LastName() As String
        Get
            Return _LastName
        End Get
        Set(ByVal Value As String)
            _LastName = Value
        End Set
    End Property

    ''' <summary>
    ''' The accessors contain no logic, so every value the convertor assigns, Nothing included, is
    ''' returned unchanged.
    ''' </summary>
    <DataMember()> _
Public Overridable Property LastNameSuffix() As String
        Get
            Return _LastNameSuffix
        End Get
        Set(ByVal Value As String)
            _LastNameSuffix = Value
        End Set
    End Property


#End Region


End Class
