' Holds a mutable record of one string and two integers, set together by the constructor and then
' read or replaced one at a time through matching properties.
Namespace fenreNor
Public Class MyItem

    Private _text As String
    Private _value1 As Integer
    Private _value2 As Integer

    ''' <summary>
    ''' Stores each argument unchanged; a null text or any integer, including zero or negatives, is
    ''' accepted without checks.
    ''' </summary>
    Public Sub New(ByVal text As String, ByVal value1 As Integer, ByVal value2 As Integer)
        _text = text
        _value1 = value1
        _value2 = value2
    End Sub

    Public Property Text() As String
        Get
            Return _text
        End Get

        Set(ByVal value As String)
            _text = value
        End Set
    End Property

    Public Property Value1() As Integer
        Get
            Return _value1
        End Get

        Set(ByVal value As Integer)
            _value1 = value
        End Set
    End Property

    Public Property Value2() As Integer
        Get
            Return _value2
        End Get

        Set(ByVal value As Integer)
            _value2 = value
        End Set
    End Property

End Class
End Namespace
