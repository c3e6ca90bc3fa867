' Exp_Init does nothing; Exp_Set always returns an empty string.
Option Explicit On

Module BasExpFunc
    Public Sub Exp_Init()

    End Sub
    Public Function Exp_Set() As String
        Dim sText As String = ""
        Return sText
    End Function
End Module
