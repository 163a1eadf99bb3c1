''' <summary>
''' Loads a file of combinations and reports how their numbers fall into groups. When the form opens
''' it lists matching files from DirCombs. Clicking bAbrir reads the chosen file into ArqCombs
''' through Abrir, then runs CalcularGrupo once per grouping, and each run fills a pair of
''' ListViews. The first list gives hits per group; the second counts each distinct per-combination
''' pattern and adds a running cumulative percentage. The key number passed to the constructor is
''' kept in nC and handed back to Formulario when the form closes.
''' </summary>
Public Class fm6_seqs
	Dim nC As Long = 0
	Sub New(ByVal NumeroChave As Long)
		' Chamada necessária para o designer.
		InitializeComponent()
		' Adicione qualquer inicialização após a chamada InitializeComponent().
		nC = NumeroChave
	End Sub

	Private Sub fm2_seqs_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
		Call Formulario.DestruirChave(nC)
	End Sub

	''' <summary>
	''' Index 0 stays empty and combinations occupy 1 to FL, so Length &gt; 1 means at least one was
	''' read.
	''' </summary>
	Dim ArqCombs() As String = {} 'Contém todas as combinações lidas
	Public Sub Abrir()
		If Not dArquivo.SelectedIndex >= 0 Then Exit Sub
		Dim FB As String, FL As Long
		Dim DataHoraInicial As DateTime = Date.Now
		Dim QuantReferencia As Integer = 1000, DifQuant As Integer
		' Shrinks the array to the single unused slot, discarding combinations from a previous
		' open.
		ReDim Preserve ArqCombs(0)
		FileOpen(5, DirCombs & dArquivo.SelectedItem, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
		Try
			FB = ""
			' The first field is the total number of combinations, used as the progress bar
			' maximum.
			Input(5, FB)
			Dim ContadorTotalLinha As Long = CLng(FB), LinhaAux As Long
			PB.Value = 0
			lCombs.Text = ContadorTotalLinha
			' Checked before assigning PB.Maximum, which is an Integer; the early exit still runs
			' Finally, so file 5 is closed.
			If ContadorTotalLinha > Integer.MaxValue Then MsgBox("A quantidade de combinações é muito grande para abrir na análise.", MsgBoxStyle.Information, SoftTitulo) : Exit Sub
			PB.Maximum = ContadorTotalLinha
			FB = "" : FL = 0
			Do While Not EOF(5)
				Input(5, FB)
				' "#INFS#" ends the combination list; anything after it is not read.
				If FB = "#INFS#" Then Exit Do
				FL += 1 : ReDim Preserve ArqCombs(FL)
				ArqCombs(FL) = FB
				LinhaAux += 1
				If LinhaAux >= QuantReferencia Then
					' The Value setter throws when the sum passes Maximum, so the error is
					' swallowed and reading goes on.
					Try : PB.Value += LinhaAux
						lCombs.Text = Format(FL, "###,###,###,##0") & "/" & Format(ContadorTotalLinha, "###,###,###,##0")
					Catch ex As Exception
					End Try : DifQuant = Date.Now.Ticks - DataHoraInicial.Ticks
					' Ticks divided by 10000 give milliseconds. A batch under 350 ms makes the
					' next batch 97 larger, otherwise 97 smaller; e.g. 1000 lines read in 200 ms
					' make the next batch 1097.
					If DifQuant / 10000 < 350 Then QuantReferencia += 97 Else QuantReferencia -= 97
					If QuantReferencia < 0 Then QuantReferencia = 50
					' The rate assumes each batch takes about 0.35 s, so a batch of 1000 shows
					' 2,857 combs/s.
					lCombs.Text &= " [" & Format(QuantReferencia / 0.35, "###,###,###,##0") & " combs/s]"
					' DoEvents keeps the form responsive, and the clock restarts so each batch is
					' timed alone.
					DataHoraInicial = Date.Now : LinhaAux = 0 : Application.DoEvents() : Threading.Thread.Sleep(1)
				End If
			Loop
			' Adds the last partial batch and shows the final count.
			Try : PB.Value += LinhaAux : lCombs.Text = Format(FL, "###,###,###,##0") & "/" & Format(ContadorTotalLinha, "###,###,###,##0")
			Catch ex As Exception
			End Try
		Finally
			FileClose(5)
		End Try
	End Sub
	Private Sub bAbrir_Click(sender As Object, e As EventArgs) Handles bAbrir.Click
		' Disabled while reading, because DoEvents inside Abrir could otherwise process a second
		' click.
		bAbrir.Enabled = False
		Call Abrir() 'Realiza a leitura do arquivo.
		If ArqCombs.Length > 1 Then
			Call CalcularGrupo(1, ListaLH1, ListaLH2) 'Sequencia horizontal
			Call CalcularGrupo(2, ListaLV1, ListaLV2) 'Sequencia vertical
			Call CalcularGrupo(3, ListaPI1, ListaPI2) 'Pares e ímpares
			Call CalcularGrupo(6, ListaNP1, ListaNP2) 'Números primos
			Call CalcularGrupo(5, ListaG1, ListaG2)
		End If
		bAbrir.Enabled = True
	End Sub
	Public Sub CalcularGrupo(ByVal Opcao As Integer, ByVal ListaA As ListView, ByVal ListaB As ListView)
		'Opcao: 1 - Linha Horizontal
		'Opcao: 2 - Linha Vertical
		'Opcao: 3 - Pares e Ímpares
		'Opcao: 6 - Números Primos 
		ListaA.Items.Clear() : ListaB.Items.Clear()
		' These sizes are placeholders; Som and Inf are resized once the group count is known.
		Dim Som(0) As Integer, SomS(0) As Integer
		Dim Inf(Loteria.UltConc) As Integer
		Dim ArrG(0) As String, ArrS(0) As String
		Dim Arr2(0) As String, Str As String
		With Loteria 'Preenche os grupos
			Select Case Opcao
				Case 1 'Linha horizontal
					' Row L holds QuadNPQh consecutive numbers, so with QuadNPQh = 5 row 2 is
					' 06-07-08-09-10-. Every group string ends in "-" so each entry can be matched
					' as "NN-".
					ReDim ArrG(.QuadQTDh)
					For L As Integer = 1 To .QuadQTDh
						For C As Integer = 1 To .QuadNPQh
							ArrG(L) &= Format(.QuadNPQh * (L - 1) + C, "00") & "-"
						Next
					Next
				Case 2 'Linha Vertical
					ReDim ArrG(.QuadQTDv)
					For L As Integer = 1 To .QuadQTDv
						For C As Integer = 1 To .QuadNPQv
							' Column L steps by the row width QuadNPQh, so with width 5 column 3
							' is 03-08-13-...
							ArrG(L) &= Format(.QuadNPQh * (C - 1) + L, "00") & "-"
						Next
					Next
				Case 3 'Pares e Ímpares
					ReDim ArrG(2)
					For N As Integer = 2 To Loteria.NTotal Step 2
						ArrG(1) &= Format(N, "00") & "-"
					Next
					For N As Integer = 1 To Loteria.NTotal Step 2
						ArrG(2) &= Format(N, "00") & "-"
					Next
				Case 5 'Contagem 3 grupos
					' Takes a new key for a minimized fm2_contagem, sets InfC1 to InfC4 as inputs,
					' reads InfC5 as soon as Show returns, then closes the form.
					Dim Indice As Integer = Formulario.AdquirirChave
					Formulario.Chave(Indice).Ativo = True
					Dim F2 As Object = New fm2_contagem(Indice)
					Formulario.Chave(Indice).InfC1 = 1
					Formulario.Chave(Indice).InfC2 = 1
					Formulario.Chave(Indice).InfC3 = Loteria.UltConc
					Formulario.Chave(Indice).InfC4 = -1
					F2.Text = "Buscando..." : F2.WindowState = FormWindowState.Minimized : F2.Show()
					Str = Formulario.Chave(Indice).InfC5
					F2.Close()
					Dim ArrAux() As String = Split(Str, "*")
					' Needs at least NTotal+1 pieces; otherwise the lists stay cleared and nothing
					' is computed.
					If ArrAux.Length - 1 < Loteria.NTotal Then MsgBox("Ainda não é possível realizar a análise do gradiente, não há números suficientes.", MsgBoxStyle.Information, SoftTitulo) : Exit Sub
					ReDim ArrG(3)
					' "/" is floating division and the loop bounds round to Integer, so with
					' NTotal = 25 the thirds are 1–8, 9–17 and 18–25.
					For N As Integer = 1 To Loteria.NTotal / 3
						ArrG(1) &= ArrAux(N - 1) & "-"
					Next
					For N As Integer = (Loteria.NTotal / 3) + 1 To (Loteria.NTotal / 3) * 2
						ArrG(2) &= ArrAux(N - 1) & "-"
					Next
					For N As Integer = ((Loteria.NTotal / 3) * 2) + 1 To Loteria.NTotal
						ArrG(3) &= ArrAux(N - 1) & "-"
					Next
				Case 6 'Números primos
					ReDim ArrG(2)
					For L As Integer = 0 To NumPrimos.Length - 1
						If NumPrimos(L) > Loteria.NTotal Then Exit For
						ArrG(1) &= Format(NumPrimos(L), "00") & "-"
					Next
					' For each N the prime scan stops at the first entry not below N. An equal
					' prime skips N; a larger one puts N in group 2, so 1 lands there.
					For N As Integer = 1 To Loteria.NTotal
						For L As Integer = 0 To NumPrimos.Length - 1
							If NumPrimos(L) = N Then Exit For
							If NumPrimos(L) > N Then ArrG(2) &= Format(N, "00") & "-" : Exit For
						Next
					Next
			End Select
		End With
		' Som(C) totals, over all combinations, how many numbers fell in group C.
		ReDim Som(ArrG.Length - 1) 'Faz dimensionamento do vetor.
		For L As Integer = 1 To ArqCombs.Length - 1 'Para cada combinação.
			Arr2 = Split(ArqCombs(L), "|")
			ReDim Inf(ArrG.Length - 1)
			' The piece after the final "|" is skipped. Each number is searched as "NN-" in every
			' group, feeding the grand total Som and the per-combination Inf.
			For N As Integer = 0 To Arr2.Length - 2 'Para cada número da combinação.
				For C As Integer = 1 To ArrG.Length - 1
					If InStr(ArrG(C), Arr2(N) & "-", vbBinaryCompare) > 0 Then Som(C) += 1 : Inf(C) += 1
				Next
			Next
			' Inf becomes a pattern such as "03-02", meaning three numbers in group 1 and two in
			' group 2; ArrS(0) holds it temporarily.
			ArrS(0) = ""
			For N As Integer = 1 To Inf.Length - 1
				ArrS(0) &= Format(Inf(N), "00") & "-"
			Next
			ArrS(0) = ArrS(0).Substring(0, Len(ArrS(0)) - 1) 'Corta o último guion fora.
			' Linear search of known patterns: a match marks "*" and counts in SomS; otherwise the
			' pattern is appended with a count of 1.
			For N As Integer = 1 To ArrS.Length - 1
				If ArrS(0) = ArrS(N) Then ArrS(0) = "*" : SomS(N) += 1 : Exit For
			Next
			If ArrS(0) <> "*" Then
				ReDim Preserve ArrS(ArrS.Length), SomS(SomS.Length)
				ArrS(ArrS.Length - 1) = ArrS(0) : SomS(SomS.Length - 1) = 1
			End If
		Next
		Dim itm As ListViewItem
		For L As Integer = 1 To ArrG.Length - 1 'Monta o relatório.
			ArrG(L) = ArrG(L).Substring(0, Len(ArrG(L)) - 1) 'Corta o último guion fora.
			itm = New ListViewItem(ArrG(L))
			itm.SubItems.Add(Format(Som(L), "###,###,###,##0"))
			' Hits as a percentage of combinations times Loteria.Sto.
			itm.SubItems.Add(Format(Som(L) / ((ArqCombs.Length - 1) * Loteria.Sto) * 100, "0.00"))
			ListaA.Items.AddRange(New ListViewItem() {itm})
		Next
		For L As Integer = 1 To ArrS.Length - 1
			itm = New ListViewItem(ArrS(L))
			itm.SubItems.Add(Format(SomS(L), "###,###,###,##0"))
			' Percentage of combinations that have this pattern.
			itm.SubItems.Add(Format(SomS(L) / (ArqCombs.Length - 1) * 100, "0.00"))
			itm.SubItems.Add(0)
			ListaB.Items.AddRange(New ListViewItem() {itm})
		Next
		ListaB.Sorting = SortOrder.Descending
		' The sorter orders the rows by the count column before the cumulative column is filled.
		ListaB.ListViewItemSorter = New mdGeral.OrgColuna_Integer(1) : ListaB.Sorting = SortOrder.None
		' Column 3 is a running total of column 2 in display order, e.g. 40.00 then 25.00 gives
		' 40.00 then 65.00.
		ListaB.Items(0).SubItems(3).Text = ListaB.Items(0).SubItems(2).Text
		For L As Integer = 1 To ListaB.Items.Count - 1
			ListaB.Items(L).SubItems(3).Text = Format(CDbl(ListaB.Items(L - 1).SubItems(3).Text) + CDbl(ListaB.Items(L).SubItems(2).Text), "0.00")
		Next
	End Sub

	Private Sub lAtt_Click(sender As Object, e As EventArgs) Handles lAtt.Click
		dArquivo.Items.Clear()
		' Only file names are listed; Abrir prepends DirCombs again when opening.
		Dim Lista() As String = IO.Directory.GetFiles(DirCombs, "*" & Loteria.Prefixo & "*" & ExtSoftware)
		For L As Integer = 0 To Lista.Length - 1
			dArquivo.Items.Add(IO.Path.GetFileName(Lista(L)))
		Next
	End Sub

	Private Sub fm6_seqs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Call lAtt_Click(sender, e)
	End Sub

	Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
		Dim StrAjuda As String
		StrAjuda = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbCrLf & _
			">> Esta ferramenta utiliza as análises do 'Grupos e sequências' para a aposta selecionada." & vbCrLf & _
			">> A função 'Gradiente Total' utiliza todos os concursos."
		MsgBox(StrAjuda, MsgBoxStyle.Information, "Ajuda do ARFpg Loterias")
	End Sub
End Class
