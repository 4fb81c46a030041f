' Holds one contact person for a wholesaler: first and last name, type code, title, phone and fax
' numbers each split from their area code, email, and an address type code. It also holds its own
' ID, the owning Wholesaler_ID, and insert and modify stamps. It is the element type of the
' Wholesaler's contact lists, and every property is a direct field accessor with no validation.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Runtime.Serialization

<DataContract()> _
Public Class WholesalerContact
    Inherits WICBusinessObject

#Region " Fields "

    Private _ID As Guid
    ''' <summary>
    ''' Non-nullable owner key. Nothing here checks it against the Wholesaler whose list holds this
    ''' contact.
    ''' </summary>
    Private _Wholesaler_ID As Guid
    ''' <summary>
    ''' First and last names are stored separately and never joined here, and either may be Nothing.
    ''' </summary>
    Private _FirstName As String
    Private _LastName As String
    Private _ContactTypeCd As String
    Private _ContactTitle As String
    ''' <summary>
    ''' Unlike the Wholesaler's own phone there is no extension field, and the area code is a
    ''' separate string declared after the number.
    ''' </summary>
    Private _BusPhoneNr As String
    Private _BusPhoneAreaCd As String
    Private _BusFaxNr As String
    Private _BusFaxAreaCd As String
    ''' <summary>
    ''' Kept exactly as entered; no format check is applied.
    ''' </summary>
    Private _EmailAddress As String
    ''' <summary>
    ''' Only a string; nothing resolves it to a WholesalerAddress, so a contact has no direct link
    ''' to a particular address record.
    ''' </summary>
    Private _AddressTypeCd As String
    Private _InsertStfpID As Guid
    Private _InsertDt As DateTime
    ''' <summary>
    ''' No setter updates the modify stamps, so they hold only what a caller last assigned. Until
    ''' set, they read as the Guid default and DateTime.MinValue.
    ''' </summary>
    Private _ModifyStfpID As Guid
    Private _ModifyDt As DateTime

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' A new instance holds the Guid default until a caller assigns an ID.
    ''' </summary>
    <DataMember()> Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set(ByVal value As Guid)
            _ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property Wholesaler_ID() As Guid
        Get
            Return _Wholesaler_ID
        End Get
        Set(ByVal value As Guid)
            _Wholesaler_ID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property FirstName() As String
        Get
            Return _FirstName
        End Get
        Set(ByVal value As String)
            _FirstName = value
        End Set
    End Property

    <DataMember()> Public Overridable Property LastName() As String
        Get
            Return _LastName
        End Get
        Set(ByVal value As String)
            _LastName = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ContactTypeCd() As String
        Get
            Return _ContactTypeCd
        End Get
        Set(ByVal value As String)
            _ContactTypeCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ContactTitle() As String
        Get
            Return _ContactTitle
        End Get
        Set(ByVal value As String)
            _ContactTitle = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusPhoneNr() As String
        Get
            Return _BusPhoneNr
        End Get
        Set(ByVal value As String)
            _BusPhoneNr = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusPhoneAreaCd() As String
        Get
            Return _BusPhoneAreaCd
        End Get
        Set(ByVal value As String)
            _BusPhoneAreaCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusFaxNr() As String
        Get
            Return _BusFaxNr
        End Get
        Set(ByVal value As String)
            _BusFaxNr = value
        End Set
    End Property

    <DataMember()> Public Overridable Property BusFaxAreaCd() As String
        Get
            Return _BusFaxAreaCd
        End Get
        Set(ByVal value As String)
            _BusFaxAreaCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal value As String)
            _EmailAddress = value
        End Set
    End Property

    <DataMember()> Public Overridable Property AddressTypeCd() As String
        Get
            Return _AddressTypeCd
        End Get
        Set(ByVal value As String)
            _AddressTypeCd = value
        End Set
    End Property

    <DataMember()> Public Overridable Property InsertStfpID() As Guid
        Get
            Return _InsertStfpID
        End Get
        Set(ByVal value As Guid)
            _InsertStfpID = value
        End Set
    End Property

    ''' <summary>
    ''' Reads as DateTime.MinValue until set, and the Kind of the assigned value is preserved rather
    ''' than converted.
    ''' </summary>
    <DataMember()> Public Overridable Property InsertDt() As DateTime
        Get
            Return _InsertDt
        End Get
        Set(ByVal value As DateTime)
            _InsertDt = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ModifyStfpID() As Guid
        Get
            Return _ModifyStfpID
        End Get
        Set(ByVal value As Guid)
            _ModifyStfpID = value
        End Set
    End Property

    <DataMember()> Public Overridable Property ModifyDt() As DateTime
        Get
            Return _ModifyDt
        End Get
        Set(ByVal value As DateTime)
            _ModifyDt = value
        End Set
    End Property

#End Region

End Class
