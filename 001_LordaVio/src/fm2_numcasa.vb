''' <summary>
''' Shows, for each sorted position ("house") of a draw, how often each number fell there over the
''' most recent contests, using either the drawn results or their mirror results depending on the
''' slot's InfC1. The form is bound to a slot in Formulario.Chave whose index comes through the
''' constructor and is released when the form closes. Load sets the title and contest count, then
''' runs the same refresh as the update button, which fills the grid, colors cells by frequency rank
''' and builds the RSC summary. If the slot's InfC2 holds "RSC" on load, the refresh uses the count
''' in InfC3 and the summary is written back into InfC2. Printing and switching each open another
''' form through a newly acquired slot.
''' </summary>
Public Class fm2_numcasa
   ''' <summary>
   ''' Index of this form's slot in Formulario.Chave, set once by the constructor and read by every
   ''' handler.
   ''' </summary>
   Dim nC As Long = 0

   Private Sub fm2_numcasa_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
      ' Frees this form's slot; bTrocar relies on this when it closes the form after opening its
      ' replacement.
      Formulario.DestruirChave(nC)
   End Sub

   Public Sub New(NumeroChave As Long)

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      nC = NumeroChave

   End Sub

   Private Sub fm2_freqcasa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

      Select Case Formulario.Chave(nC).InfC1
         Case "1"
            lTitulo.Text = "Números por casa"
         Case "2"
            lTitulo.Text = "Números por casa (casas espelho)"
      End Select

      dCC.Maximum = Loteria.UltConc
      dCC.Value = dCC.Maximum

      ' "RSC" in InfC2 is a request: use InfC3 as the contest count, refresh, then replace the
      ' marker with the summary string.
      If Formulario.Chave(nC).InfC2 = "RSC" Then
         dCC.Value = Formulario.Chave(nC).InfC3
         bAtualizar_Click(sender, e)
         Formulario.Chave(nC).InfC2 = (RSC)
      Else
         bAtualizar_Click(sender, e)
      End If
   End Sub

   ''' <summary>
   ''' Summary of the last refresh: five rank tiers joined by "@|", each listing per house the
   ''' two-digit numbers of that rank separated by "|", with "#|" closing each house.
   ''' </summary>
   Private RSC As String
   Private Sub bAtualizar_Click(sender As Object, e As EventArgs) Handles bAtualizar.Click
      Dim wConcursosOC As String()
      Dim wRelatorio(5) As String, wLin As Integer, wInc1 As Integer, wInc2 As Integer, wInc3 As Integer
      Dim wEstCasas(Loteria.NTotal, Loteria.NTotal) As Integer
      Dim wDezenas As Integer
      Dim wFreq(Loteria.NTotal, Loteria.NTotal) As Double
      Dim wOrd(Loteria.NTotal) As Double
      Dim wCor As Color
      ' Draw results use Sto houses; mirror results use the complement, e.g. NTotal 60 with Sto 6
      ' gives 54 houses.
      If Formulario.Chave(nC).InfC1 = 1 Then
         wDezenas = Loteria.Sto
      Else
         wDezenas = Loteria.NTotal - Loteria.Sto
      End If

      fObjPA(True)
      Lista.Columns.Clear()
      Lista.Items.Clear()
      Lista.Columns.Add("Nº", 40, HorizontalAlignment.Left)
      For wInc1 = 1 To wDezenas
         Lista.Columns.Add("C" & Format(wInc1, "00"), 43, HorizontalAlignment.Left)
      Next
      For wInc1 = 1 To Loteria.NTotal
         Dim wL As New ListViewItem(Format(wInc1, "00"))
         For wInc2 = 1 To wDezenas
            wL.SubItems.Add(0)
         Next
         ' Needed so the per-cell BackColor set below is actually shown.
         wL.UseItemStyleForSubItems = False
         Lista.Items.AddRange(New ListViewItem() {wL})
      Next

      ' Keeps the loop below from reaching contest numbers before the first one.
      If dCC.Value > Loteria.UltConc Then dCC.Value = Loteria.UltConc

      ' Walks the last dCC.Value contests, newest first.
      For wInc1 = Loteria.UltConc To Loteria.UltConc - dCC.Value + 1 Step -1
         If Formulario.Chave(nC).InfC1 = 1 Then
            wConcursosOC = Split(Loteria.ConcursosOC(wInc1), "|")
            ' Drops the last split piece, keeping only the numbers in house order.
            ReDim Preserve wConcursosOC(wConcursosOC.Length - 2)
         Else
            wConcursosOC = Split(Loteria.EspelhosOC(wInc1), "|")
            ReDim Preserve wConcursosOC(wConcursosOC.Length - 2)
         End If

         For wInc2 = 0 To wConcursosOC.Length - 1
            ' Row is the house and column the number; column 0 counts how many contests supplied
            ' that house and is the divisor for the percentages.
            wEstCasas(wInc2 + 1, wConcursosOC(wInc2)) += 1
            wEstCasas(wInc2 + 1, 0) += 1
         Next
      Next

      For wInc1 = 1 To wDezenas
         ' Fresh zeros per house; a frequency already seen leaves its slot at zero, so wOrd
         ' collects distinct values only.
         ReDim wOrd(Loteria.NTotal)
         For wInc2 = 1 To Loteria.NTotal
            ' Example: if 50 contests reached house 1 and number 7 sat there 10 times, 10 / 50 *
            ' 100 gives 20.0.
            wFreq(wInc1, wInc2) = wEstCasas(wInc1, wInc2) / wEstCasas(wInc1, 0) * 100
            For wInc3 = 1 To wInc2 - 1
               If wOrd(wInc3) = wFreq(wInc1, wInc2) Then
                  GoTo Exs
               End If
            Next
            wOrd(wInc2) = wFreq(wInc1, wInc2)
Exs:
         Next
         ' Ascending sort then reverse gives distinct frequencies in descending order with zeros
         ' last; frequencies 30, 20, 20, 10 give 30, 20, 10, 0, so 30 is green, both 20s blue and
         ' 10 yellow.
         Array.Sort(wOrd)
         Array.Reverse(wOrd)

         For wInc2 = 1 To Loteria.NTotal
            ' Numbers never seen in this house show "-" and get no color or tier.
            If wFreq(wInc1, wInc2) = 0 Then
               Lista.Items(wInc2 - 1).SubItems(wInc1).Text = "-"
            Else
               Lista.Items(wInc2 - 1).SubItems(wInc1).Text = Format(wFreq(wInc1, wInc2), "0.0")

               Select Case wFreq(wInc1, wInc2)
                  Case wOrd(0)
                     wCor = Color.GreenYellow
                     wRelatorio(1) += Format(wInc2, "00") & "|"
                  Case wOrd(1)
                     wCor = Color.LightBlue
                     wRelatorio(2) += Format(wInc2, "00") & "|"
                  Case wOrd(2)
                     wCor = Color.Yellow
                     wRelatorio(3) += Format(wInc2, "00") & "|"
                  Case wOrd(3)
                     wCor = Color.LightSalmon
                     wRelatorio(4) += Format(wInc2, "00") & "|"
                  ' Any value below the fourth distinct frequency falls into the gray tier 5.
                  Case Else
                     wCor = Color.LightGray
                     wRelatorio(5) += Format(wInc2, "00") & "|"
               End Select

               Lista.Items(wInc2 - 1).SubItems(wInc1).BackColor = wCor

            End If
         Next
         ' Closes this house in every tier, even empty ones, so houses stay aligned across tiers.
         For wLin = 1 To 5
            wRelatorio(wLin) += "#|"
         Next
      Next
      RSC = wRelatorio(1) & "@|" & wRelatorio(2) & "@|" & wRelatorio(3) & "@|" & wRelatorio(4) & "@|" & wRelatorio(5)

      fObjPA(False)
   End Sub

   Private Sub bImprimir_Click(sender As Object, e As EventArgs) Handles bImprimir.Click
      ' Above 28 columns the print form is not opened.
      If Lista.Columns.Count > 28 Then
         MsgBox("A quantidade de colunas é superior ao suportado para impressão.", vbInformation, SoftTitulo)
      Else
         Dim wInfo As New strImpInformacoes
         Dim wL As Integer, wC As Integer, wInc As Integer
         Dim wNC As Long
         wInfo.Relatorio = lTitulo.Text
         wInfo.Final = "Quantidade de concursos a considerar (a partir do último): " & dCC.Value
         With wInfo.Retrato
            ' One more than the grid columns: the arrays are 1-based and a blank column of width
            ' 10 is appended.
            .Colunas = Lista.Columns.Count + 1
            ReDim .TitulosDsc(.Colunas)
            ReDim .TitulosTam(.Colunas)
            For wC = 0 To Lista.Columns.Count - 1
               .TitulosTam(wC + 1) = 10
               .TitulosDsc(wC + 1) = Lista.Columns(wC).Text
            Next
            ' After the loop wC equals the column count, so this fills the appended last column.
            .TitulosTam(wC + 1) = 10
            .TitulosDsc(wC + 1) = " "
            .Linhas = Lista.Items.Count
            ReDim .Itens(.Linhas, .Colunas)
            wL = 0
            For wInc = 0 To Lista.Items.Count - 1
               wL += 1
               For wC = 0 To Lista.Columns.Count - 1
                  .Itens(wL, wC + 1) = Lista.Items(wInc).SubItems(wC).Text
               Next
            Next

            ' Wide tables move to the landscape layout and the portrait one is cleared.
            If Lista.Columns.Count > 18 Then
               wInfo.Paisagem = wInfo.Retrato
               wInfo.Retrato = Nothing
            End If
         End With
         ' The print data reaches fmImpInformacoes through Objeto1 of a new slot.
         wNC = Formulario.AdquirirChave()
         Formulario.Chave(wNC).Ativo = True
         Formulario.Chave(wNC).Objeto1 = wInfo
         Formulario.Chave(wNC).Formulario = New fmImpInformacoes(wNC)
         AtivarFormulario(wNC)
      End If
   End Sub

   Private Sub bTrocar_Click(sender As Object, e As EventArgs) Handles bTrocar.Click
      Dim wNC As Integer = Formulario.AdquirirChave()
      ' Opens a new instance on a new slot with the other data set, then closes this one, whose
      ' Closed handler frees nC.
      If Formulario.Chave(nC).InfC1 = 1 Then
         Formulario.Chave(wNC).InfC1 = "2"
      Else
         Formulario.Chave(wNC).InfC1 = "1"
      End If
      Formulario.Chave(wNC).Ativo = True
      Formulario.Chave(wNC).Formulario = New fm2_numcasa(wNC)
      AtivarFormulario(wNC)
      Close()
   End Sub

   Private Sub btnAjuda_Click(sender As Object, e As EventArgs) Handles btnAjuda.Click
      Dim wTxt As String
      wTxt = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine &
         ">> O objetivo desta análise é verificar quais são os melhores números para se escolher (e os que não podem ser escolhidos) por casa especifica da combinação. Para alternar os concursos analisados (sorteio ou espelho), clique em Trocar." & vbNewLine &
         ">> Os valores que se apresentam estão em porcentagem de ocorrência." & vbNewLine &
         ">> A ordem das cores é: verde, azul, amarelo, vermelho e cinza." & vbNewLine &
         ">> As 'casas' são as posições das dezenas sorteadas em ordem crescente." & vbNewLine &
         ">> Exemplo de casas:" & vbNewLine &
         "Ordem de sorteio: 05-10-01-15-40-30" & vbNewLine &
         "Ordem crescente: 01-05-10-15-30-40" & vbNewLine &
         "Casas (od. crescente): 1-2-3-4-5-6"
      MsgBox(wTxt, vbOK + vbInformation, "Ajuda do NorlaVan Loterias")

   End Sub
End Class
