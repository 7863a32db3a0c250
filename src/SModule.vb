' Holds state shared across forms: assigning OpenPoint records the target form and sets
' ChengePoint to 5, which MastorForm's timer counts down to switch screens.
Option Strict On
Module SModule
    Public ChengePoint As Byte = 0
    Public GetItemPoint As Integer = 0
    Private proOpenPoint As OpenFormType
    Public Speed As Integer = 40
    Public PlayerX As Integer
    Public PlayerY As Integer
    Public God As Boolean = True
    Public Enum OpenFormType As Byte
        Childe = 0
        cYoke = 1
        cAnother = 2

    End Enum
    Public Property OpenPoint() As OpenFormType
        Get

            Return proOpenPoint
        End Get
        Set(ByVal Value As OpenFormType)
            proOpenPoint = Value
            ChengePoint = 5
            'フェイドイン
        End Set

    End Property
End Module
