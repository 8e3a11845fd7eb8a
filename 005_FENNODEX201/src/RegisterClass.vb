''' <summary>
''' Holds the registration values of a copy (user name, serial number and the codes a serial is
''' made from) and the trial-renewal values. No serial-number or renewal algorithm exists, so no
''' serial and no renewal string is ever valid: the copy stays unregistered.
''' </summary>
Public Class RegisterClass

    Private m_VersionLetters As String
    Private m_ApplicationCode As String
    Private m_DotNetSerialNumber As Boolean
    Private m_CustomerNumber As String
    Private m_UsersName As String
    Private m_SerialNumber As String
    Private m_RetailCopy As Boolean
    Private m_RenewString As String
    Private m_DaysToRenew As Integer
    Private m_MonthPart As String
    Private m_DayPart As String
    Private m_YearPart As String

    Public Property VersionLetters() As String
        Get
            Return m_VersionLetters
        End Get
        Set(ByVal Value As String)
            m_VersionLetters = Value
        End Set
    End Property

    Public Property ApplicationCode() As String
        Get
            Return m_ApplicationCode
        End Get
        Set(ByVal Value As String)
            m_ApplicationCode = Value
        End Set
    End Property

    Public Property DotNetSerialNumber() As Boolean
        Get
            Return m_DotNetSerialNumber
        End Get
        Set(ByVal Value As Boolean)
            m_DotNetSerialNumber = Value
        End Set
    End Property

    Public Property CustomerNumber() As String
        Get
            Return m_CustomerNumber
        End Get
        Set(ByVal Value As String)
            m_CustomerNumber = Value
        End Set
    End Property

    Public Property UsersName() As String
        Get
            Return m_UsersName
        End Get
        Set(ByVal Value As String)
            m_UsersName = Value
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal Value As String)
            m_SerialNumber = Value
        End Set
    End Property

    Public Property RetailCopy() As Boolean
        Get
            Return m_RetailCopy
        End Get
        Set(ByVal Value As Boolean)
            m_RetailCopy = Value
        End Set
    End Property

    ''' <summary>
    ''' Puts the valid serial for the name and codes into SerialNumber. There is none, so
    ''' SerialNumber is left empty and any serial the caller gave no longer matches it.
    ''' </summary>
    Public Sub VerifyUnameSNo()
        m_SerialNumber = ""
    End Sub

    Public Property RenewString() As String
        Get
            Return m_RenewString
        End Get
        Set(ByVal Value As String)
            m_RenewString = Value
        End Set
    End Property

    ''' <summary>
    ''' No renewal string is valid.
    ''' </summary>
    Public ReadOnly Property ValidRenewString() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Property DaysToRenew() As Integer
        Get
            Return m_DaysToRenew
        End Get
        Set(ByVal Value As Integer)
            m_DaysToRenew = Value
        End Set
    End Property

    ''' <summary>
    ''' Whether a renewal string asks for the trial files to be wiped; without a valid string it
    ''' never does.
    ''' </summary>
    Public ReadOnly Property Clean() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Property MonthPart() As String
        Get
            Return m_MonthPart
        End Get
        Set(ByVal Value As String)
            m_MonthPart = Value
        End Set
    End Property

    Public Property DayPart() As String
        Get
            Return m_DayPart
        End Get
        Set(ByVal Value As String)
            m_DayPart = Value
        End Set
    End Property

    Public Property YearPart() As String
        Get
            Return m_YearPart
        End Get
        Set(ByVal Value As String)
            m_YearPart = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds a renewal string from the date parts and DaysToRenew. There is no renewal
    ''' algorithm, so it gives an empty string.
    ''' </summary>
    Public Function CalculateRenewString() As String
        Return ""
    End Function

End Class
