' Shows lottery draw cycles, where a cycle closes once every number from 1 to NTotal has been
' drawn at least once. The update routine walks every contest in order, marking the numbers seen
' and recording the contest that closes each cycle. From those contests it lists each cycle's
' length and range, plots how often each length occurs, and projects when the open cycle will
' close from the average length. Load fills the number list and then runs the update. Closing the
' form passes the key received in the constructor to DestruirChave.
Imports System.Windows.Forms.Form
Imports LordaVio.mdVariaveis
Public Class fm2_ciclos

    Dim nC As Long = 0

    Public Sub New(ByVal NumeroChave As Long)

        ' Esta chamada é exigida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        nC = NumeroChave

    End Sub

    Private Sub fm2_ciclos_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        mdVariaveis.Formulario.DestruirChave(nC)
    End Sub


    Private Sub bAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAtualizar.Click
        Dim ItemX As ListViewItem
        Dim primeiro, Ultimo As Integer

        Dim tmpA() As String

        Dim Grupos, Sorteados As Integer
        ' Marks the numbers drawn in the current open cycle, indexed 1 to NTotal.
        Dim pnf(Loteria.NTotal) As Boolean
        Dim Linha As Integer

        Dim UCiclo As Integer = 0

        ' CiclosA(k) is the contest that closed cycle k, and CiclosA(0) stays 0 so that cycle 1
        ' starts at contest 1.
        Dim CiclosA(Loteria.UltConc) As Integer
        Dim Qtd(Loteria.UltConc) As Integer

        ListaA.Items.Clear()

        Grafico.Series.Clear()

        With Grafico
            .Series.Add("Ciclos")
            .Series("Ciclos").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .ChartAreas(0).AxisY.Minimum = 999
        End With

        With Loteria
            For Grupos = 1 To .UltConc
                tmpA = Split(.ConcursosOC(Grupos), "|")

                ' The element after the last "|" is never read.
                For Linha = 0 To tmpA.Length - 2
                    If Not pnf(tmpA(Linha)) Then
                        pnf(tmpA(Linha)) = True
                        Sorteados += 1
                    End If
                Next

                ' For example, if contest 7 completes all numbers, cycle 1 ends at 7 and marking
                ' restarts with contest 8.
                If Sorteados >= Loteria.NTotal Then

                    UCiclo += 1

                    CiclosA(UCiclo) = Grupos

                    Sorteados = 0
                    pnf = New Boolean(Loteria.NTotal) {}
                End If

            Next

        End With

        ' Rows run newest first. With CiclosA(1)=7 and CiclosA(2)=12, cycle 2 has length 5 and
        ' spans contests 8 to 12.
        For Grupos = UCiclo To 1 Step -1

            ItemX = New ListViewItem(Grupos)
            ItemX.SubItems.Add(CiclosA(Grupos) - (CiclosA(Grupos - 1)))
            ItemX.SubItems.Add(CiclosA(Grupos - 1) + 1)
            ItemX.SubItems.Add(CiclosA(Grupos))
            ListaA.Items.AddRange(New ListViewItem() {ItemX})

            lMedia.Text += CiclosA(Grupos) - CiclosA((Grupos - 1))

            ' Qtd counts the cycles of each length.
            Qtd(CiclosA(Grupos) - CiclosA((Grupos - 1))) += 1

        Next

        For Grupos = 1 To Qtd.Length - 1
            If Qtd(Grupos) > 0 Then
                With Grafico
                    .Series("Ciclos").Points.AddXY(Grupos, Qtd(Grupos))

                    ' The axis starts at 999 and drops to the smallest plotted count.
                    If Qtd(Grupos) < .ChartAreas(0).AxisY.Minimum Then
                        .ChartAreas(0).AxisY.Minimum = Qtd(Grupos)
                    End If

                End With
            End If
        Next

		lUCiclo.Text = UCiclo + 1
		lPrimeiro.Text = CiclosA(UCiclo) + 1
		lMedia.Text /= UCiclo

		' With no closed cycle the division gives NaN, so the average falls back to 1.
		If lMedia.Text < 0 Or Not IsNumeric(lMedia.Text) Or lMedia.Text = "NaN" Then
			lMedia.Text = 1
		End If

		lMedia.Text = CInt(lMedia.Text)
		' For example, first 13 plus average 5 gives 18, and with UltConc 20 this shows "18 (-2)"
		' in red.
		lUltimo.Text = CInt(lMedia.Text) + CInt(lPrimeiro.Text)

		If lUltimo.Text <= Loteria.UltConc Then
			lUltimo.ForeColor = Color.Red
		End If

		lUltimo.Text &= " (" & (lUltimo.Text - Loteria.UltConc) & ")"

		' Number n is item n-1, and the numbers marked red have already been drawn in the open
		' cycle.
		For Grupos = 1 To pnf.Length - 1
            If pnf(Grupos) Then
                ListaPNF.Items(Grupos - 1).ForeColor = Color.Red
            End If
        Next

    End Sub

    Private Sub fm2_ciclos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Numero As Integer
        For Numero = 1 To Loteria.NTotal
            ' Number 100 is listed as "00".
            If Numero = 100 Then
                ListaPNF.Items.Add("00")
            Else
                ListaPNF.Items.Add(Format(Numero, "00"))
            End If
        Next

        If Loteria.QtdMarca = 15 Then
            ListaPNF.Width = 120
            ListaPNF.Left = 48
        End If

        bAtualizar_Click(sender, e)

	End Sub

	Private Sub btnAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjuda.Click
		Dim Msg As String

		Msg = ">> Os itens sublinhados, quando disponíveis, fornecem ajuda local." & vbNewLine &
			  ">> O objetivo desta análise é mostrar os números que faltam para fechar um ciclo completo." & vbNewLine &
			  ">> O sistema inicia um novo ciclo toda vez que todos os números são sorteados. O 'último (previsto)' fornece uma ideia de quando o ciclo será fechado."

		MsgBox(Msg, MsgBoxStyle.Information, "Ajuda do NorlaVan Loterias")
	End Sub
End Class
