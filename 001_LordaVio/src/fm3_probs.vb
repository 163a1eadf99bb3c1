''' <summary>
''' A form that shows, for a chosen bet size and number of combinations, the total cost and the odds
''' of each hit count from Loteria.MnSto to Loteria.Sto. Load limits the bet-size control to
''' Loteria's range, and changing either quantity reruns the calculation. On close, the key number
''' given to the constructor is passed to Formulario.DestruirChave.
''' </summary>
Public Class fm3_probs
    Dim nC As Long = 0
    Public Sub New(ByVal NumeroChave As Long)
        Me.InitializeComponent()
        Me.nC = NumeroChave
    End Sub
    Private Sub fm3_probs_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Formulario.DestruirChave(nC)
    End Sub
    Private Sub dQuantidades_ValueChanged(sender As Object, e As System.EventArgs) Handles dQtdCartoes.ValueChanged, dQMConf.ValueChanged
        Me.bCalcular_Click(sender, e)
    End Sub
    Private Sub fm3_probs_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.dQMConf.Value = Loteria.QtdMarca
        Me.dQMConf.Minimum = Loteria.QtdMarca
        Me.dQMConf.Maximum = Loteria.QtdMarcaMax
        ' With only one allowed bet size there is nothing to choose.
        If Me.dQMConf.Minimum = Me.dQMConf.Maximum Then
            Me.dQMConf.Enabled = False
        End If
    End Sub
    Private Sub bCalcular_Click(sender As Object, e As System.EventArgs) Handles bCalcular.Click
        Me.dProbabilidades.Text = "Aposta com " & Me.dQMConf.Value & " números" & vbNewLine
        Me.dProbabilidades.Text &= "Custo de " & Me.dQtdCartoes.Value & " combinações: R$ "
        Me.dProbabilidades.Text &= Format(CDbl(Me.dQtdCartoes.Value) * Loteria.PropAposta(CInt(Me.dQMConf.Value)), "###,###,##0.00") & vbNewLine & vbNewLine
        With Loteria
            Try
                Dim I As Integer
                Dim k As Integer
                Dim tProb As Double
                For I = .MnSto To .Sto
                    k = k + 1
                    ' Odds shrink with more combinations: 1 in 50,000 over 10 combinations becomes
                    ' 1 in 5,000.
                    tProb = mdProbsCombs.Probabilidade(.NTotal, CInt(Me.dQMConf.Value), .Sto, I) / CDbl(Me.dQtdCartoes.Value)
                    ' Clamped so the text never shows better than 1 chance in 1.
                    tProb = If(tProb < 1, 1, tProb)
                    Me.dProbabilidades.Text &= I & " número(s)" & vbNewLine & " 1 chance em " & Format(tProb, "###,###,###,##0") & vbNewLine & " Rateio médio: R$ " & ApostasMultiplas(CInt(Me.dQMConf.Value), CInt(I), ApostasMultiplasTipo.Premio) & vbNewLine
                Next
                ' Drops the final vbNewLine, which is two characters (CR and LF).
                Me.dProbabilidades.Text = Me.dProbabilidades.Text.Remove(Len(Me.dProbabilidades.Text) - 2, 2)
            Catch ex As Exception
                ' Any failure replaces the whole text, including the cost lines.
                Me.dProbabilidades.Text = "Não é possivel calcular."
            End Try
        End With
    End Sub
End Class
