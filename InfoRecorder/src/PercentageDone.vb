''' <summary>
''' Event data for progress reporting that holds a current value out of a maximum. It tells whether
''' the rounded percentage has grown by more than a set step since it was last read through
''' CurrentPerc.
''' </summary>
Public Class PercentageDone
    Inherits EventArgs

    Private mcurrent As Integer = 0
    Private mlast As Integer = 0
    Private meverywhat As Integer
    Private mmax As Integer

    Public Sub New(ByVal EveryWhat As Integer, ByVal max As Integer)
        meverywhat = EveryWhat
        mmax = max
    End Sub

    Public Property currentVal() As Integer
        Get
            Return mcurrent
        End Get
        Set(ByVal val As Integer)
            ' Values above max are ignored and the old value is kept.
            If val <= mmax Then
                mcurrent = val
            End If
        End Set
    End Property

    Public ReadOnly Property max() As Integer
        Get
            Return mmax
        End Get
    End Property

    Public ReadOnly Property OkToRaise() As Boolean
        Get
            ' With EveryWhat 5 and max 200, moving from 0 to 12 gives 6 minus 0, so the result is
            ' True; reaching 10 gives exactly 5, so it is False. A max of 0 makes CInt throw
            ' OverflowException.
            If CInt((mcurrent / mmax) * 100) - CInt((mlast / mmax) * 100) > meverywhat Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property


    Public ReadOnly Property CurrentPerc() As Integer
        Get
            ' Reading CurrentPerc marks the value as reported, so the next OkToRaise measures from
            ' here; read PreviousPerc first to get the old baseline.
            mlast = mcurrent
            Return CInt((mcurrent / mmax) * 100)
        End Get
    End Property
    Public ReadOnly Property PreviousPerc() As Integer
        Get
            Return CInt((mlast / mmax) * 100)
        End Get
    End Property

End Class
