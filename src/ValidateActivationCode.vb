Option Strict Off
Option Explicit On

''' <summary>
''' The activation-code check. No activation key exists for this build and none is made, so every
''' code is refused and the program runs unactivated (the activation form and TimerEndProgram).
''' </summary>
Public Class ValidateActivationCode

    Friend Function CheckLicense(ByVal code As String) As Boolean
        Return False
    End Function

    ''' <summary>The licence kind of a valid code (as frmActivateWeldaLio assigns it); empty otherwise.</summary>
    Friend Function GetLicenseKind(ByVal code As String) As String
        If CheckLicense(code) Then
            Return NativeLoader.DecodeText("UABlAHIAbQBhAG4AZQBuAHQA")
        End If
        Return ""
    End Function

End Class
