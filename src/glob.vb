''' <summary>
''' Values the forms hand each other. The fields are Shared, so every instance reads and writes
''' one set of values, as in BusInfo.
''' </summary>
Public Class glob

    Private Shared _FD As Integer
    Private Shared _od As Object

    ''' <summary>1 opens LABTestHeading to change the head od; anything else opens it for a new head.</summary>
    Public Property FD() As Integer
        Get
            Return _FD
        End Get
        Set(ByVal Value As Integer)
            _FD = Value
        End Set
    End Property

    ''' <summary>The key (FHHeadID) of the head being changed.</summary>
    Public Property od() As Object
        Get
            Return _od
        End Get
        Set(ByVal Value As Object)
            _od = Value
        End Set
    End Property

End Class
