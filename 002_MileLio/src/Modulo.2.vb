Imports MileLio.Modulo

Module Modulo
    Public SoftTitulo As String = "Drasalor MileLio"
    ' Global variable and constant declarations.
    Public Const CodPadrao As String = "C0150a6cd9Zulu123Alfa987"
    Public Sub TratarErro(ByVal ex As Exception)
        Dim Texto As String = ""

        Texto = Texto & "ex.Message: " & ex.Message & vbCrLf
        Texto = Texto & "ex.Source: " & ex.Source & vbCrLf
        Texto = Texto & "ex.StackTrace: " & ex.StackTrace & vbCrLf

        MsgBox("O sistema gerou um erro inesperado, as informações contidas no processo provavelmente foram perdidas. O erro gera uma base de informações que serve para análise posterior do sistema para a eliminação destas excessões. Atualize o sistema para que estas informações sejam transmitidas ao desenvolvedor." & vbCrLf & vbCrLf & Texto, MsgBoxStyle.Critical, "MileLio")

    End Sub

End Module
