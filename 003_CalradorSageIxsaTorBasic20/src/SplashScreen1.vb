' Splash screen form: the constructor builds its controls, each command goes unchanged to the base
' class, and the enum declares one command id.
Partial Public Class SplashScreen1

#Region "Public"
#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub
#End Region
#Region "Events"

    Public Overrides Sub ProcessCommand(cmd As [Enum], arg As Object)
        MyBase.ProcessCommand(cmd, arg)
    End Sub
#End Region
#Region "Enumerations"

    Public Enum SplashScreenCommand

        SomeCommandId = 0
    End Enum
#End Region
#End Region
End Class
