' Keeps one set of business details and two date ranges in shared fields, exposed through
' Object-typed instance properties. Each setter converts its argument with CDate, CInt or CStr
' before storing it, so a bad value fails at assignment, and each getter returns the stored value
' boxed. Because every field is Shared, all BusInfo instances read and write the same values, and
' a change made through one is seen through all others.
Imports System
Imports System.Data.OleDb

#Region " BusInfo "

''' <summary>
''' Creating a new instance resets nothing, so values set earlier stay until they are overwritten.
''' </summary>
Public Class BusInfo

#Region " Member Variables "

    ''' <summary>
    ''' Until they are set, the DateTime fields read as DateTime.MinValue, the Integer fields as 0
    ''' and the String fields as Nothing.
    ''' </summary>
    Private Shared _StartDate As DateTime
    Private Shared _EndDate As DateTime
    Private Shared _BusInfo As Integer
    Private Shared _BusAddress As Integer
    Private Shared _BusCity As Integer
    Private Shared _BusZip As Integer
    Private Shared _BusState As Integer
    Private Shared _BusCountry As Integer
    Private Shared _BusWeb As Integer
    Private Shared _BusMail As Integer
    ''' <summary>
    ''' BusPhoneP is stored as text while BusPhoneA is an Integer, so the two phone properties
    ''' return different boxed types.
    ''' </summary>
    Private Shared _BusPhoneP As String
    Private Shared _BusPhoneA As Integer
    Private Shared _BusFax As String
    Private Shared _BusDirector As String
    Private Shared _BusRegOffice As String
    Private Shared _BusRegNo As String
    Private Shared _BusPAN As String
    ''' <summary>
    ''' The financial-year dates are kept as strings, unlike StartDate and EndDate, so no date
    ''' parsing or checking happens when they are assigned.
    ''' </summary>
    Private Shared _FinStartDate As String
    Private Shared _FinEndDate As String

#End Region

#Region " Public Properties "

    Public Property StartDate() As Object
        Get
            Return _StartDate
        End Get
        Set(ByVal Value As Object)
            ' CDate accepts a Date or a date string parsed in the current culture. Nothing becomes
            ' DateTime.MinValue, and DBNull or an unparsable string throws InvalidCastException.
            _StartDate = CDate(Value)
        End Set
    End Property

    Public Property EndDate() As Object
        Get
            Return _EndDate
        End Get
        Set(ByVal Value As Object)
            _EndDate = CDate(Value)
        End Set
    End Property

    Public Property BusInfo() As Object
        Get
            ' The Integer comes back boxed as Object, so callers that need an Integer must convert
            ' it back.
            Return _BusInfo
        End Get
        Set(ByVal Value As Object)
            ' CInt rounds ties to the even integer, so 2.5 stores 2 and 3.5 stores 4. Nothing
            ' stores 0, and DBNull or a non-numeric string throws InvalidCastException. Every CInt
            ' setter here behaves the same way.
            _BusInfo = CInt(Value)
        End Set
    End Property

    Public Property BusAddress() As Object
        Get
            Return _BusAddress
        End Get
        Set(ByVal Value As Object)
            _BusAddress = CInt(Value)
        End Set
    End Property

    Public Property BusCity() As Object
        Get
            Return _BusCity
        End Get
        Set(ByVal Value As Object)
            _BusCity = CInt(Value)
        End Set
    End Property

    Public Property BusZip() As Object
        Get
            Return _BusZip
        End Get
        Set(ByVal Value As Object)
            _BusZip = CInt(Value)
        End Set
    End Property

    Public Property BusState() As Object
        Get
            Return _BusState
        End Get
        Set(ByVal Value As Object)
            _BusState = CInt(Value)
        End Set
    End Property

    Public Property BusCountry() As Object
        Get
            Return _BusCountry
        End Get
        Set(ByVal Value As Object)
            _BusCountry = CInt(Value)
        End Set
    End Property

    Public Property BusWeb() As Object
        Get
            Return _BusWeb
        End Get
        Set(ByVal Value As Object)
            _BusWeb = CInt(Value)
        End Set
    End Property

    Public Property BusMail() As Object
        Get
            Return _BusMail
        End Get
        Set(ByVal Value As Object)
            _BusMail = CInt(Value)
        End Set
    End Property

    Public Property BusPhoneP() As Object
        Get
            Return _BusPhoneP
        End Get
        Set(ByVal Value As Object)
            ' CStr keeps Nothing as Nothing but throws InvalidCastException on
            ' DBNull, so database nulls must be handled before assignment. The same applies to
            ' every CStr setter below.
            _BusPhoneP = CStr(Value)
        End Set
    End Property

    Public Property BusPhoneA() As Object
        Get
            Return _BusPhoneA
        End Get
        Set(ByVal Value As Object)
            _BusPhoneA = CInt(Value)
        End Set
    End Property

    Public Property BusFax() As Object
        Get
            Return _BusFax
        End Get
        Set(ByVal Value As Object)
            _BusFax = CStr(Value)
        End Set
    End Property

    Public Property BusDirector() As Object
        Get
            Return _BusDirector
        End Get
        Set(ByVal Value As Object)
            _BusDirector = CStr(Value)
        End Set
    End Property

    Public Property BusRegOffice() As Object
        Get
            Return _BusRegOffice
        End Get
        Set(ByVal Value As Object)
            _BusRegOffice = CStr(Value)
        End Set
    End Property

    Public Property BusRegNo() As Object
        Get
            Return _BusRegNo
        End Get
        Set(ByVal Value As Object)
            _BusRegNo = CStr(Value)
        End Set
    End Property

    Public Property BusPAN() As Object
        Get
            Return _BusPAN
        End Get
        Set(ByVal Value As Object)
            _BusPAN = CStr(Value)
        End Set
    End Property

    Public Property FinStartDate() As Object
        Get
            Return _FinStartDate
        End Get
        Set(ByVal Value As Object)
            ' Text is stored exactly as given, with no trimming or format check.
            _FinStartDate = CStr(Value)
        End Set
    End Property

    Public Property FinEndDate() As Object
        Get
            Return _FinEndDate
        End Get
        Set(ByVal Value As Object)
            ' If a Date is passed, CStr turns it into text in the current culture's short format,
            ' so the stored string depends on regional settings.
            _FinEndDate = CStr(Value)
        End Set
    End Property

#End Region

End Class

#End Region
