' Holds red, green and blue components as three Integer properties, each a plain read-write
' wrapper over a private field with no range check, so values outside 0 to 255 are kept as given.
Option Strict Off
Option Explicit On


Class clsColor

    Private rR As Integer
    Private gG As Integer
    Private bB As Integer


    Public Property rRGB() As Integer
        Get
            rRGB = rR
        End Get
        Set(ByVal Value As Integer)
            rR = Value
        End Set
    End Property


    Public Property gRGB() As Integer
        Get
            gRGB = gG
        End Get
        Set(ByVal Value As Integer)
            gG = Value
        End Set
    End Property


    Public Property bRGB() As Integer
        Get
            bRGB = bB
        End Get
        Set(ByVal Value As Integer)
            bB = Value
        End Set
    End Property

End Class
