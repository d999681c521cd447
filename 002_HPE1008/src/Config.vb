''' <summary>
''' Holds one parameter register: its Name, its 16-bit Address, the default InitValue, the value
''' last read from the module (ModValue) and the value set on the PC side (IndataValue); BigConfig
''' compares the last two to decide what to write or report.
''' </summary>
Public Class Config

    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Private _Address As UInt16
    Public Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal value As UInt16)
            _Address = value
        End Set
    End Property

    Private _InitValue As UInt16
    Public Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UInt16)
            _InitValue = value
        End Set
    End Property

    Private _ModValue As UInt16
    Public Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UInt16)
            _ModValue = value
        End Set
    End Property

    Private _IndataValue As UInt16
    Public Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UInt16)
            _IndataValue = value
        End Set
    End Property

End Class
