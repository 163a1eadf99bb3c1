''' <summary>
''' Holds the library's shared constants and a general error reporter. CodPadrao is the value the
''' BancoDados constructor requires and also the argument its shared Criptografia is built with.
''' SoftTitulo captions the constructor's warning box, and TratarErro shows an exception's message,
''' source and stack trace in a critical message box.
''' </summary>
Module Modulo
	Public Const SoftTitulo As String = "MileLio 1.8"
	Public Const SoftVersao As String = "1.8.2"
	Public Const SoftCopiright As String = "Empresa Exemplo"
	Public Const SoftInfo As String = "Biblioteca de suporte"
	Public Const SoftBuild As String = SoftVersao + ", 15.10.19.11, DEV&QA, Build: C700M"
	Public Const SoftMensagemErro As String = _
	  "Este programa executou uma operação ilegal e será" + vbCrLf + _
	  "encerrado pelo sistema operacional, se você continuar a ter" + vbCrLf + _
	  "esse problema, contate o desenvolvedor pelo site" + _
	  " www.suporte.example/dev" + vbCrLf + vbCrLf + _
	  "SoftID: " + SoftBuild + "%P%"

    ' Global variable and constant declarations.
    Public Const CodPadrao As String = "C0150a6cd9Zulu123Alfa987"
    ''' <summary>
    ''' Nothing is logged or rethrown here. The only output is a blocking message box, and the
    ''' caller continues once it is dismissed.
    ''' </summary>
    Public Sub TratarErro(ByVal ex As Exception)
        Dim Texto As String = ""

        Texto = Texto & "ex.Message: " & ex.Message & vbCrLf
        Texto = Texto & "ex.Source: " & ex.Source & vbCrLf
        Texto = Texto & "ex.StackTrace: " & ex.StackTrace & vbCrLf

        MsgBox("O sistema gerou um erro inesperado, as informações contidas no processo provavelmente foram perdidas. O erro gera uma base de informações que serve para análise posterior do sistema para a eliminação destas excessões. Atualize o sistema para que estas informações sejam transmitidas ao desenvolvedor." & vbCrLf & vbCrLf & Texto, MsgBoxStyle.Critical, "MileLio")

    End Sub
End Module
