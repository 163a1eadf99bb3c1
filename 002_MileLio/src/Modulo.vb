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
End Module
