''' <summary>
''' Holds two dates, GyldigTil and Utloper, and the YrCode number as plain read/write properties,
''' with no checks or calculation. Unset dates keep the Date default, 01.01.0001, and YrCode stays
''' 0.
''' </summary>
Public Class cls_Lisens
    Private mvarGyldigTil As Date
    Private mvarUtloper As Date

    Private mvarYrCode As Long
    Public Property GyldigTil() As Date
        Get
            GyldigTil = mvarGyldigTil
        End Get
        Set(ByVal Value As Date)
            mvarGyldigTil = Value
        End Set
    End Property
    Public Property Utloper() As Date
        Get
            Utloper = mvarUtloper
        End Get
        Set(ByVal Value As Date)
            mvarUtloper = Value
        End Set
    End Property
    Public Property YrCode() As Long
        Get
            YrCode = mvarYrCode
        End Get
        Set(ByVal Value As Long)
            mvarYrCode = Value
        End Set
    End Property
End Class
