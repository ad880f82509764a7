''' <summary>
''' Holds one feedback sample of position, velocity, tlq and time values, filled by the constructor
''' and read or changed afterwards through one property per value.
''' </summary>
Public Class FeedbackData

#Region " Member Variables "

    'member variables for storing feedback data
    Private _mPosData As Integer
    Private _mVelData As Short
    Private _mTlqData As Short
    Private _mTimData As Long

#End Region

#Region " Constructor "

    ''' <summary>
    ''' pos arrives as Long and vel and tlq as Integer, but they are narrowed to Integer and Short
    ''' when stored; under VB's default overflow checking, a vel of 40000 raises an
    ''' OverflowException.
    ''' </summary>
    Public Sub New(ByVal pos As Long, ByVal vel As Integer, ByVal tlq As Integer, ByVal tim As Long)

        'fill member variables with values
        _mPosData = pos
        _mVelData = vel
        _mTlqData = tlq
        _mTimData = tim

    End Sub

#End Region

#Region " Properties "

    Public Property PosData() As Integer
        Get
            Return _mPosData
        End Get
        Set(ByVal Value As Integer)
            _mPosData = Value
        End Set
    End Property

    ''' <summary>
    ''' Through these setters the value is already Short, limited to -32768 to 32767.
    ''' </summary>
    Public Property VelData() As Short
        Get
            Return _mVelData
        End Get
        Set(ByVal Value As Short)
            _mVelData = Value
        End Set
    End Property

    Public Property TlqData() As Short
        Get
            Return _mTlqData
        End Get
        Set(ByVal Value As Short)
            _mTlqData = Value
        End Set
    End Property

    ''' <summary>
    ''' Time keeps full Long width, so it is stored unchanged.
    ''' </summary>
    Public Property TimeData() As Long
        Get
            Return _mTimData
        End Get
        Set(ByVal Value As Long)
            _mTimData = Value
        End Set
    End Property

#End Region

End Class
